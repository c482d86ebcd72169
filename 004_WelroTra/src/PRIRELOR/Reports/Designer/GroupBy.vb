' Holds a grouping name, two string lists and a time frame, with no behavior.
Namespace PRIRELOR.Reports.Designer
Public Class GroupBy

    Public groupedBy As String
    Public groupBy As New List(Of String)
    Public groupByNew As New List(Of String)
    Public timeFrame As String
End Class
End Namespace
