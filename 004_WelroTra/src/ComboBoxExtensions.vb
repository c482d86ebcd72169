''' <summary>
''' Extension methods that scan a combo box's items in order for ucAutomotive.ComboBoxItem entries
''' whose text matches a string, comparing ordinally and ignoring case, and skipping items of any
''' other type.
''' </summary>
Module ComboBoxExtensions
    <System.Runtime.CompilerServices.Extension()>
    Public Function ContainsText(items As ComboBox.ObjectCollection, text As String) As Boolean
        For Each item As Object In items
            ' Compares the item's ToString result, while GetItemByText compares its Text property.
            If TypeOf item Is ucAutomotive.ComboBoxItem AndAlso String.Equals(DirectCast(item, ucAutomotive.ComboBoxItem).ToString, text, StringComparison.OrdinalIgnoreCase) Then
                Return True
            End If
        Next

        Return False
    End Function
    <System.Runtime.CompilerServices.Extension()>
    Public Function GetItemByText(items As ComboBox.ObjectCollection, text As String) As ucAutomotive.ComboBoxItem
        For Each item As Object In items
            If TypeOf item Is ucAutomotive.ComboBoxItem Then
                Dim comboBoxItem As ucAutomotive.ComboBoxItem = DirectCast(item, ucAutomotive.ComboBoxItem)

                ' The first match wins, so when texts repeat the later items are never returned;
                ' an empty list or no match gives Nothing.
                If String.Equals(comboBoxItem.Text, text, StringComparison.OrdinalIgnoreCase) Then
                    Return comboBoxItem
                End If
            End If
        Next

        Return Nothing
    End Function
End Module
