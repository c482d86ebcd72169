''' <summary>
''' Declares the frm_Prompt_Decimal class, which has no members of its own here.
''' </summary>
Public Class frm_Prompt_Decimal

End Class
