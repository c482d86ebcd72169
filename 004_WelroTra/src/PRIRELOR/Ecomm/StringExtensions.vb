' Text helpers: one reduces a string to its letters and digits, one splits a string by several
' separators in turn, and one cuts a list into equal-sized groups.
Namespace PRIRELOR.Ecomm
Module StringExtensions
    ''' <summary>
    ''' Keeps only the characters that Char.IsLetterOrDigit accepts, so "A-1 b!" becomes "A1b".
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Function ToCharactersandNumbers(ByVal stringToClean As String) As String
        Dim Sb As New System.Text.StringBuilder
        For Each c As Char In stringToClean
            If Char.IsLetterOrDigit(c) Then
                Sb.Append(c)
            End If
        Next
        Return Sb.ToString
    End Function
    ''' <summary>
    ''' The first separator splits sData into one list. Each later separator splits every string in
    ''' every list into a list of its own, so the result stays a list of string lists. For example,
    ''' "a,b;c" with {";", ","} gives [[a, b], [c]]. With no separators, the result is just [sData].
    ''' </summary>
    Public Function Spliter(ByVal sData As String, ByVal inputList As List(Of String)) As List(Of Object)
        Dim result As New List(Of Object) From {sData}
        ' Process each splitter sequentially
        For Each splitter In inputList
            Dim newResult As New List(Of Object)
            For Each item In result
                If TypeOf item Is String Then
                    ' If it's a string, split it
                    Dim strItem As String = DirectCast(item, String)
                    Dim splitList As List(Of String) = strItem.Split(New String() {splitter}, StringSplitOptions.None).ToList
                    newResult.Add(splitList.Cast(Of Object).ToList)
                ElseIf TypeOf item Is List(Of Object) Then
                    ' If it's already a list, process its elements
                    For Each subItem In DirectCast(item, List(Of Object))
                        If TypeOf subItem Is String Then
                            Dim strSubItem As String = DirectCast(subItem, String)
                            Dim splitList As List(Of String) = strSubItem.Split(New String() {splitter}, StringSplitOptions.None).ToList
                            newResult.Add(splitList.Cast(Of Object).ToList)
                        ElseIf TypeOf subItem Is List(Of Object) Then
                            newResult.Add(subItem)
                        End If
                    Next
                End If
            Next
            ' Update the result for the next iteration
            result = newResult
        Next
        Return result
    End Function
    ''' <summary>
    ''' Returns consecutive ranges of breakCount items, and a trailing run shorter than breakCount
    ''' is not returned. For example, 7 items with breakCount 3 give items 1-3 and 4-6. A breakCount
    ''' of zero or less never matches, giving an empty list.
    ''' </summary>
    Public Function SplitByCount(ByVal obj As List(Of Object), ByVal breakCount As Integer) As List(Of Object)
        Dim ret As New List(Of Object)
        Dim Count As Integer = 0
        Dim startIndex As Integer = 0
        For Each item In obj
            Count += 1
            If Count = breakCount Then
                ret.Add(obj.GetRange(startIndex, breakCount))
                startIndex += breakCount
                Count = 0
            End If
        Next
        Return ret
    End Function
End Module
End Namespace
