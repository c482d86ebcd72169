' Wraps one chosen column; reportList is shared by every instance and starts empty.
Namespace PRIRELOR.Reports.Designer
Public Class report_Header_Detail
    Public Shared reportList As New List(Of Column__Detail)
    Public selectedColumn As Column__Detail

    Public Sub New(col As Column__Detail)
        selectedColumn = col
    End Sub

End Class
End Namespace
