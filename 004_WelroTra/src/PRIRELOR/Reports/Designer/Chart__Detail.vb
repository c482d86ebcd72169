' Describes one report chart: its type (Line is the only type defined), title, creation time in
' GMT, report id, owner id and creator.
Namespace PRIRELOR.Reports.Designer
    Public Class Chart__Detail
        Public Enum Chart_Types
            Line = 1
        End Enum
        Public Chart_Type As Chart_Types

        Public Title As String
        Public GMT_Created As DateTime
        Public Report_ID As Integer
        Public Owner_MA_ID As Long
        Public Created_By As String


    End Class
End Namespace
