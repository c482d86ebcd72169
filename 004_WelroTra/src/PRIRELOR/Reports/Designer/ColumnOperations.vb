' Builds a text equation for a report column by starting from initialvalue and appending each
' operator and field pair held in Operations. The other fields hold the column's counts, tasks,
' statuses, used columns and a named condition for other code to fill in.
Imports System.Text

Namespace PRIRELOR.Reports.Designer
    Public Class ColumnOperations

        ''' <summary>
        ''' Each dictionary in Operations holds operators as keys and fields as values, so one
        ''' dictionary can hold any operator only once. For example, initialvalue "A" with [{"+",
        ''' "B"}] yields "A + B".
        ''' </summary>
        Public Sub UpdateEquation()
            Dim b As New StringBuilder
            b.Append(initialvalue)
            For Each x In Operations
                For Each xx In x
                    Dim op As String = xx.Key
                    Dim fld As String = xx.Value
                    b.Append(" " & op & " " & fld)
                Next
            Next

            equation = b.ToString
        End Sub

        Public initialvalue As String
        Public equation As String
        Public Operations As New List(Of Dictionary(Of String, String))
        Public countOrSum As New List(Of String)
        Public Task As New List(Of String)
        Public Status As New List(Of String)

        Public usedColumns As List(Of String)

        Public ConditionName As String
        Public Condition As String
        Public Convitionvalue As String

    End Class
End Namespace
