''' <summary>
''' Declares a form or class that has no members of its own.
''' </summary>
Public Class wcpMap

End Class
