Imports System.Runtime.CompilerServices

Namespace PRIRELOR.Ecomm
Module ListBoxExtensions
    <Extension()> _
    Public Function ToListofString(ListBox As ListBox) As List(Of String)
        ' Create a list to hold the strings
        Dim stringItems As New List(Of String)

        ' Loop through each item in the ListBox by value
        ' Check if the item is a string and add it to the list if it is

        If ListBox IsNot Nothing AndAlso ListBox.Items.Count > 0 Then
            For Each item As Object In ListBox.Items
                ' Items that are not strings, such as bound objects, are skipped.
                Dim currentString As String = TryCast(item, String)
                If currentString IsNot Nothing Then
                    stringItems.Add(currentString)
                End If
            Next
        End If

        ' Return the list of strings
        Return stringItems
    End Function

    <Extension()> _
    Public Sub Resort(ListBox As ListBox)
        ' Non-string items are lost, since only the string copies are put back.
        Dim stringItems As List(Of String) = ToListofString(ListBox)
        stringItems.Sort()
        ' Clearing also drops the current selection.
        ListBox.Items.Clear()
        For Each item As String In stringItems
            ListBox.Items.Add(item)
        Next

    End Sub

    <Extension()> _
    Public Function GetListBoxItemUnderCursor(listBox As ListBox) As Object
        ' Reads the live cursor position, so it also works outside mouse events.
        Dim mousePos As Point = Cursor.Position
        Dim clientPos As Point = listBox.PointToClient(mousePos)
        Dim index As Integer = listBox.IndexFromPoint(clientPos)

        ' Blank space below the last item gives NoMatches, which is returned as Nothing.
        If index <> ListBox.NoMatches Then
            Return listBox.Items(index)
        Else
            Return Nothing
        End If

    End Function

End Module

End Namespace
