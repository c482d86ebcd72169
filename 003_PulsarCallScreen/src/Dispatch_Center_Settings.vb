''' <summary>
''' Numbering starts at 1, so the default value 0 matches no named member.
''' </summary>
Public Enum Dispatch_Center_Settings As Integer
    ''' <summary>
    ''' Does this dispatch center receive emails for new calls?
    ''' </summary>
    Emails_New_Calls = 1
    ''' <summary>
    ''' Does the call screen check Five9 on phone numbers?
    ''' </summary>
    Check_Five9 = 2
End Enum
