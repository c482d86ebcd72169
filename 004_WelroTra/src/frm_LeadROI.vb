''' <summary>
''' Declares the class with no members of its own here.
''' </summary>
Public Class frm_LeadROI

End Class
