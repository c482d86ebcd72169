' Holds one report column's name, its values, its operations and its percent and dollar texts.
Namespace PRIRELOR.Reports.Designer
Public Class ReportColumn
    Public columnname As String
    Public columnvalues As New List(Of String)
    Public Operations As New ColumnOperations
    Public Percent As String
    Public DollarValue As String
End Class

End Namespace
