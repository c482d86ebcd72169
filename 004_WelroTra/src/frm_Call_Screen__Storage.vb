''' <summary>
''' Declares a public class whose body defines no members, state or logic.
''' </summary>
Public Class frm_Call_Screen__Storage

End Class
