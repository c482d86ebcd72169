''' <summary>
''' Numbering starts at 1, so the default value 0 matches no named member.
''' </summary>
Public Enum Dispatch_Center_Settings As Integer
    ''' <summary>
    ''' Does this dispatch center receive emails for new calls?
    ''' </summary>
    Emails_New_Calls = 1
End Enum
