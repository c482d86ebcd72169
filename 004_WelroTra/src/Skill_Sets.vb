''' <summary>
''' Plain record pairing a Long number with a title string.
''' </summary>
Public Class Skill_Sets
    Public AutoNum As Long
    Public Title As String
End Class
