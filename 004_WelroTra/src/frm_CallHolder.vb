''' <summary>
''' Declares a class with no members of its own in this code.
''' </summary>
Public Class frm_CallHolder

End Class
