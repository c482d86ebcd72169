''' <summary>
''' Reports whether any page in the tab control's TabPages has a Name exactly equal to the given
''' name.
''' </summary>
Module TabControlExtensions
    Function TabPageExists(tabControl As TabControl, tabPageName As String) As Boolean
        For Each tabPage As TabPage In tabControl.TabPages
            If tabPage.Name = tabPageName Then
                Return True
            End If
        Next
        Return False
    End Function
End Module
