Namespace PRIRELOR.LORRILIA
Public Class Vehicle_Pricing___Detail

    Public Make_ID As Integer
    Public Model_ID As Integer
    Public Make_Name As String
    Public Model_Name As String
    Public Year_Range As String
    ''' <summary>
    ''' The vehicle a pricing profile's vehicle row shows, read from its Make, Make_ID, Model, Model_ID and Year Range
    ''' cells.
    ''' </summary>
    Friend Shared Function Of_Cells(cells As Janus.Windows.GridEX.GridEXCellCollection) As Vehicle_Pricing___Detail
        Return New Vehicle_Pricing___Detail With {.Make_Name = cells("Make").Value, .Make_ID = sInt(cells("Make_ID").Value),
            .Model_Name = cells("Model").Value, .Model_ID = sInt(cells("Model_ID").Value), .Year_Range = cells("Year Range").Value}
    End Function
    Function Display() As String
        Return Make_Name & " " & Model_Name & " " & Year_Range
    End Function
    ''' <summary>
    ''' Returns 0 for "All Years" and "Up to" ranges. The " - " test must come before "-", so a
    ''' spaced range such as "10 - 20" is split on the full separator and gives 10.
    ''' </summary>
    Friend Function get_Lowest_Year() As Integer
        If Year_Range = "All Years" Then Return 0
        Dim s As String = Year_Range
        Dim Lowest As Integer
        If s.Contains("and up") Then
            Lowest = sInt(Cut(s, "and up"))
        ElseIf s.Contains("Up to") Then
            Cut(s, "Up to")
            Lowest = 0
            sInt(s)
        ElseIf s.Contains("All Years") Then
            Lowest = 0
        ElseIf s.Contains(" - ") Then
            Lowest = sInt(Cut(s, " - "))
            sInt(s)
        ElseIf s.Contains("-") Then
            Lowest = sInt(Cut(s, "-"))
            sInt(s)
        Else
            Lowest = sInt(s)
            sInt(s)
        End If
        Return Lowest
    End Function
    ''' <summary>
    ''' Bounds are inclusive, and open ends use 0 and 99999. Example: "10 - 20" accepts 10 through
    ''' 20 but not 21. A single number accepts only that year.
    ''' </summary>
    Friend Function is_Within_Year(year As Integer) As Boolean
        Dim Highest As Integer
        Dim Lowest As Integer
        If Year_Range = "All Years" Then Return True
        Dim s As String = Year_Range
        If s.Contains("and up") Then
            Lowest = sInt(Cut(s, "and up"))
            Highest = 99999
        ElseIf s.Contains("Up to") Then
            Cut(s, "Up to")
            Lowest = 0
            Highest = sInt(s)
        ElseIf s.Contains("All Years") Then
            Lowest = 0
            Highest = 99999
        ElseIf s.Contains(" - ") Then
            Lowest = sInt(Cut(s, " - "))
            Highest = sInt(s)
        ElseIf s.Contains("-") Then
            Lowest = sInt(Cut(s, "-"))
            Highest = sInt(s)
        Else
            Lowest = sInt(s)
            Highest = sInt(s)
        End If
        If Lowest <= year AndAlso Highest >= year Then Return True
        Return False

    End Function
    ''' <summary>
    ''' A zero bound means an open end. (0, 20) gives "Up to 20", (10, 0) gives "10 and up", and
    ''' (10, 20) gives "10 - 20". A negative start falls through to "All Years".
    ''' </summary>
    Friend Shared Function Collect_Year_Range(year_start As Integer, year_end As Integer) As String
        If year_start = 0 And year_end <> 0 Then
            Return "Up to " & year_end.ToString
        ElseIf year_start > 0 And year_end = 0 Then
            Return year_start.ToString & " and up"
        ElseIf year_start = 0 And year_end = 0 Then
            Return "All Years"
        ElseIf year_start > 0 And year_end <> 0 Then
            Return year_start.ToString & " - " & year_end.ToString
        Else
            Return "All Years"
        End If
    End Function
    ''' <summary>
    ''' Consumes three fields from sData. A make not found gives "Deleted", which the header
    ''' replaces with " All Makes" when Make_ID is 0. Model_ID 0 becomes "All Models" without a
    ''' lookup.
    ''' </summary>
    Sub Decompile(ByRef sData As String)
        Make_ID = sInt(Cut(sData, "Qiiq"))
        Model_ID = sInt(Cut(sData, "Qiiq"))
        Year_Range = Cut(sData, "Qiiq")

        Dim mmy As MM.Make__Detail = MM.Mgr.get_Make(Make_ID, False)
        If Not IsNothing(mmy) Then Make_Name = mmy.Name Else Make_Name = "Deleted"

        If Model_ID = 0 Then
            Model_Name = "All Models"
        Else
            Dim md As MM.Model__Detail = MM.Mgr.get_Model(Model_ID, False)
            If Not IsNothing(md) Then Model_Name = md.Name Else Model_Name = "Deleted"
        End If
    End Sub
    ''' <summary>
    ''' There is no terminator of its own, so the header's parsing relies on each vehicle reading
    ''' exactly three "Qiiq" fields.
    ''' </summary>
    Friend Function Compile() As String
        Dim sData As String = ""
        sData &= Make_ID & "Qiiq"
        sData &= Model_ID & "Qiiq"
        sData &= Year_Range & "Qiiq"
        Return sData
    End Function
End Class
End Namespace
