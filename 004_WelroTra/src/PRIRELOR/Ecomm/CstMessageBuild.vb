' Holds an item's match messages and a selected action, converts them to and from a string
' dictionary, and builds preview text from them. ReturnDialogPreview uses SelectedAction to pick
' which messages appear, and it falls back to the Default_Item_ texts where the matching message
' is blank.
Namespace PRIRELOR.Ecomm
Public Class CstMessageBuild
    ''' <summary>
    ''' The three Default_Item_ properties are fallbacks used only by ReturnDialogPreview; they are
    ''' neither read from nor written to the dictionary.
    ''' </summary>
    Public Property Default_Item_Special_Order As String = "This model is special order and will take 1-2 days. We also require a security deposit to order it. Please contact us by phone to order"
    Public Property Default_Item_Dealer As String = "This model can only be provided by the dealership"
    Public Property Default_Item_Needs_Locksmith As String = "This model requires additional information. Please contact us by phone to talk with one of our locksmiths"

    Public Property Match_Item_Notes As String
    Public Property Match_Item_Dealer_Message As String
    Public Property Match_Item_Custom_Dialog As String
    Public Property Match_Item_Special_Order As String
    Public Property Match_Item_Needs_Locksmith As String
    Public Property Match_Item_Group_Notes As String
    Public Property SelectedAction As Integer

    ''' <summary>
    ''' Starts every message empty and the action at 0, so a fresh instance previews as an empty
    ''' string.
    ''' </summary>
    Public Sub New()
        Match_Item_Notes = ""
        Match_Item_Dealer_Message = ""
        Match_Item_Custom_Dialog = ""
        Match_Item_Special_Order = ""
        Match_Item_Needs_Locksmith = ""
        Match_Item_Group_Notes = ""
        SelectedAction = 0
    End Sub

    ''' <summary>
    ''' Each of the six message keys must be present or the indexer throws KeyNotFoundException;
    ''' SelectedAction comes from the parameter, not from the dictionary's SelectedAction entry.
    ''' </summary>
    Public Sub New(dict As Dictionary(Of String, String), _selectedAction As Integer)
        Match_Item_Notes = dict("Match_Item_Notes")
        Match_Item_Dealer_Message = dict("Match_Item_Dealer_Message")
        Match_Item_Custom_Dialog = dict("Match_Item_Custom_Dialog")
        Match_Item_Special_Order = dict("Match_Item_Special_Order")
        Match_Item_Needs_Locksmith = dict("Match_Item_Needs_Locksmith")
        Match_Item_Group_Notes = dict("Match_Item_Group_Notes")
        SelectedAction = _selectedAction
    End Sub

    ''' <summary>
    ''' Writes the six messages plus SelectedAction as text; the dictionary constructor reads back
    ''' the six messages but takes the action separately.
    ''' </summary>
    Public Function ToDictionary() As Dictionary(Of String, String)
        Return New Dictionary(Of String, String) From {
            {"Match_Item_Notes", Me.Match_Item_Notes},
            {"Match_Item_Dealer_Message", Me.Match_Item_Dealer_Message},
            {"Match_Item_Custom_Dialog", Me.Match_Item_Custom_Dialog},
            {"Match_Item_Special_Order", Me.Match_Item_Special_Order},
            {"Match_Item_Needs_Locksmith", Me.Match_Item_Needs_Locksmith},
            {"Match_Item_Group_Notes", Me.Match_Item_Group_Notes},
            {"SelectedAction", Me.SelectedAction.ToString()}
        }
    End Function

    Public Sub SetMatch_Item_Notes(value As String)
        Match_Item_Notes = value
    End Sub

    Public Sub SetMatch_Item_Dealer_Message(value As String)
        Match_Item_Dealer_Message = value
    End Sub

    Public Sub SetMatch_Item_Custom_Dialog(value As String)
        Match_Item_Custom_Dialog = value
    End Sub

    Public Sub SetMatch_Item_Special_Order(value As String)
        Match_Item_Special_Order = value
    End Sub

    Public Sub SetMatch_Item_Needs_Locksmith(value As String)
        Match_Item_Needs_Locksmith = value
    End Sub

    Public Sub SetSelectedAction(value As Integer)
        SelectedAction = value
    End Sub

    ''' <summary>
    ''' Writes Match_Item_Group_Notes despite the singular name.
    ''' </summary>
    Public Sub SetMatch_Item_Group_Note(value As String)
        Match_Item_Group_Notes = value
    End Sub

    ''' <summary>
    ''' Returns an empty string for any action other than 0 to 3; blank or whitespace-only messages
    ''' count as absent.
    ''' </summary>
    Public Function ReturnDialogPreview() As String
        Dim Message As String = ""

        Select Case SelectedAction
            ' Group notes come first, then model notes, joined by a line break: group "A" and
            ' model "B" give "Group Notes: A" and "Model Notes: B" on two lines, and with both
            ' blank the result is empty.
            Case 0 'Show Note
                If Not String.IsNullOrWhiteSpace(Match_Item_Group_Notes) Then
                    If Len(Message) > 0 Then Message += Environment.NewLine
                    Message += $"Group Notes: {Match_Item_Group_Notes}"
                End If

                If Not String.IsNullOrWhiteSpace(Match_Item_Notes) Then
                    If Len(Message) > 0 Then Message += Environment.NewLine
                    Message += $"Model Notes: {Match_Item_Notes}"
                End If

            ' The custom dealer message replaces the whole preview, falling back to
            ' Default_Item_Dealer.
            Case 1 '"Can Only Come From Dealer",
                If Not String.IsNullOrWhiteSpace(Match_Item_Dealer_Message) Then
                    Message = Match_Item_Dealer_Message
                Else
                    Message = Default_Item_Dealer
                End If
            ' Uses Match_Item_Needs_Locksmith, or Default_Item_Needs_Locksmith when it is blank.
            Case 2 '"Under New Management",
                If Not String.IsNullOrWhiteSpace(Match_Item_Needs_Locksmith) Then
                    Message = Match_Item_Needs_Locksmith
                Else
                    Message = Default_Item_Needs_Locksmith
                End If
            ' The special-order line is always present, taken from the custom text or the default,
            ' and group and model notes follow on their own lines as in case 0.
            Case 3 '"Special Order"}
                If Not String.IsNullOrWhiteSpace(Match_Item_Special_Order) Then
                    If Len(Message) > 0 Then Message += Environment.NewLine
                    Message += $"Special Order Notes: {Match_Item_Special_Order}"
                Else
                    If Len(Message) > 0 Then Message += Environment.NewLine
                    Message += $"Special Order Notes: {Default_Item_Special_Order}"
                End If

                If Not String.IsNullOrWhiteSpace(Match_Item_Group_Notes) Then
                    If Len(Message) > 0 Then Message += Environment.NewLine
                    Message += $"Group Notes: {Match_Item_Group_Notes}"
                End If

                If Not String.IsNullOrWhiteSpace(Match_Item_Notes) Then
                    If Len(Message) > 0 Then Message += Environment.NewLine
                    Message += $"Model Notes: {Match_Item_Notes}"
                End If

            Case Else
        End Select
        Return Message

    End Function
End Class
End Namespace
