' Holds one report design's header values and, for code inside the assembly, its Report__Detail
' plus lists of used ids; getStatus and getReport_Type turn the stored numbers into display text.
Namespace PRIRELOR.Reports.Designer
Public Class Report_Designer_Detail
    ''' <summary>Status codes, as getStatus names them.</summary>
    Public Enum Report_Statuses As Integer
        Under_Construction = 0
        Published = 100
    End Enum

    ''' <summary>The layout sent with a new design (20000), in the numbers of Report_Type.</summary>
    Public Enum Report_Designer_Types As Integer
        Group_By = 1
        Location = 2
    End Enum

    Public AutoNum As Long
    Public Title As String
    Public GMT_Stamp As System.DateTime
    Public MA_ID As Long
    Public Deleted_By As String
    ''' <summary>
    ''' Kept as a plain Integer rather than Report_Statuses, so any number can be stored and
    ''' getStatus must handle it.
    ''' </summary>
    Public Status As Integer
    Public Report_Type As Report_Types
    Public Published_By As String
    Public Description As String
    Public Frequency As String


    Friend Report As Report__Detail
    Friend Subs As New List(Of Sub__Detail)
    ''' <summary>
    ''' These lists start empty on each new instance, so callers can add to them without a null
    ''' check.
    ''' </summary>
    Friend Used_MA As New List(Of Long)
    Friend Used_Locs As New List(Of Long)
    Friend Used_Loc_Groups As New List(Of Guid)

    Friend Sub Mock_Up()

    End Sub
    Friend Function getStatus() As String
        Select Case Status
            Case Report_Statuses.Under_Construction
                Return "Under Construction"
            Case Report_Statuses.Published
                Return "Published"
            Case Else
                ' Unknown codes fall back to their number, so Status 50 shows as "50".
                Return CStr(Status)
        End Select
    End Function

    Friend Function getReport_Type() As String
        Select Case Report_Type
            Case Report_Types.Single_Group_By
                Return "Group By"
            Case Report_Types.Global_Report_By_Location
                Return "Global By Location"
            Case Else
                ' Any other type shows as an empty string.
                Return ""
        End Select
    End Function
End Class
End Namespace
