''' <summary>
''' Empty form class with no members or behaviour of its own.
''' </summary>
Public Class frm_Column_Settings

End Class
