' Stand-in replacement for the commercial Janus WinForms controls (Janus.Windows.CalendarCombo), which can't be had here.
' The program only imports this namespace; the combo is a WinForms DateTimePicker.

Namespace Janus.Windows.CalendarCombo

    Public Class CalendarCombo
        Inherits DateTimePicker
    End Class

End Namespace
