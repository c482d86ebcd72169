''' <summary>
''' Declares the ucColor_Selector class, which has no members of its own here.
''' </summary>
Public Class ucColor_Selector

End Class
