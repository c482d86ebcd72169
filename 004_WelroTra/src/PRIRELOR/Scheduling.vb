' Defines the three scheduling modes as integer-backed enumeration values 1 to 3.
Namespace PRIRELOR
Partial Public Class Scheduling

    'Enumerations:
    Public Enum Schedule_Modes As Integer
        Schedule_Myself = 1
        Schedule_Techs = 2
        Schedule_Slots = 3
    End Enum

End Class
End Namespace
