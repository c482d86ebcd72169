''' <summary>
''' The tick list of SelectionDialog for plain names: every name of All_Items is listed, those in
''' Selected start ticked, and after OK Selected_List holds the ticked names in list order.
''' </summary>
Public Class frm_MultiSelector
    Inherits SelectionDialog

    ''' <param name="sTitle">Window title.</param>
    ''' <param name="sLabel">What is being chosen, shown after the title.</param>
    ''' <param name="sField">What one item is, for the window's accessible name.</param>
    Public Sub New(ByVal sTitle As String, ByVal sLabel As String, ByVal sField As String, ByVal All_Items As IEnumerable(Of String), ByVal Selected As IEnumerable(Of String))
        MyBase.New((From s In All_Items Select New ItemData With {.DisplayText = s, .HiddenValue = s, .checked = Selected IsNot Nothing AndAlso Selected.Contains(s)}).ToList, True, sTitle & " - " & sLabel)
        AccessibleName = sField
    End Sub

    Public ReadOnly Property Selected_List As List(Of String)
        Get
            Return GetSelectedTitles()
        End Get
    End Property

End Class
