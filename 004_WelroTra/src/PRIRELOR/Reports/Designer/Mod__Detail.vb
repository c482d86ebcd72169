' Describes one modifier step in a report design. Each step is an action from Mod_Actions plus its
' operand, which is one of three things: a typed value in Example_Value, a field in
' Action_Target_Field, or a column in Action_Target_Column identified by Action_Target_Column_ID.
' The enum numbers group the actions: 10000s count or sum, 11001 on count against a column, 20001
' on do arithmetic with a value, 21001 on with a field, 22001 on (the __My__ variants) with
' Action_Target_Column, and 30000s show a field or count rows. isTargetingField and
' isMyTargetingField sort actions into these groups. That sorting drives validation (isErrored,
' getError), the display texts (getAction_Title, getAction_Value, getAction_Target) and getField.
' switchField_Action_to_My_Action moves a field arithmetic action to its __My__ twin, after which
' the column reference must be filled in or the step reports an error.
Namespace PRIRELOR.Reports.Designer
Public Class Mod__Detail

    ''' <summary>
    ''' Each instance gets a fresh Guid, including copies made through New(importMod), because
    ''' Import_Mod does not copy ID.
    ''' </summary>
    Public ID As Guid = Guid.NewGuid
    Public Result_Type As Field_Output_Types


    ''' <summary>
    ''' Only the first member of each block has an explicit number, and later members count up by
    ''' one. For example, Count_Matching__Value = 10001, Count__Value = 10005, Subtract__Column =
    ''' 21002 and Multiply__My__Column = 22005.
    ''' </summary>
    Public Enum Mod_Actions
        Count_Condition = 10000
        Count_Matching__Value
        Count_Containing___Value
        Count_Not_Included__Value
        Sum___Value
        Count__Value

        Count_Matching__Column = 11001
        Count_Containing___Column
        Count_Not_Included__Column

        Add__Value = 20001
        Subtract__Value
        Divide_By__Value
        Divide_From__Value
        Multiply__Value

        Add__Column = 21001
        Subtract__Column
        Divide_By__Column
        Divide_From__Column
        Multiply__Column

        Add__My__Column = 22001
        Subtract__My__Column
        Divide_By__My__Column
        Divide_From__My__Column
        Multiply__My__Column

        Show_Results__Field = 30000
        Counter = 30001
    End Enum
    Public Action As Mod_Actions
    Public Example_Value As String

    ''' <summary>
    ''' Guid.Empty means no column has been chosen. isErrored treats that as an error for __My__
    ''' actions.
    ''' </summary>
    Public Action_Target_Column_ID As Guid = Guid.Empty
    Public Action_Target_Field As Field__Detail
    Friend Action_Target_Column As Column__Detail

    ''' <summary>
    ''' Stores the example text. For Add__Column and Add__My__Column it also copies the text into
    ''' the target field's DB_Result, so Action_Target_Field must be set for those two actions. The
    ''' other actions only store the text.
    ''' </summary>
    Friend Sub updateExample(v As String)
        Example_Value = v
        Select Case Action
            Case Mod_Actions.Add__Column,
            Mod_Actions.Add__My__Column
                Action_Target_Field.DB_Result = v

        End Select
    End Sub
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Copies the settings of importMod, but this instance keeps its own new ID.
    ''' </summary>
    Public Sub New(importMod As Mod__Detail)
        Import_Mod(importMod)
    End Sub

    ''' <summary>
    ''' Only __My__ actions can be in error, and they need both a non-empty column ID and a resolved
    ''' column object. Select Case True takes the first case that holds. Every other action returns
    ''' False.
    ''' </summary>
    Friend Function isErrored() As Boolean
        If isMyTargetingField() Then

            Select Case True
                Case Action_Target_Column_ID = Guid.Empty
                    Return True

                Case IsNothing(Action_Target_Column)
                    Return True
                Case Else
                    Return False
            End Select
        ElseIf isTargetingField() Then

        End If
        Return False
    End Function
    ''' <summary>
    ''' Mirrors isErrored: it returns a message exactly when isErrored returns True, and the message
    ''' is the same for a missing ID and a missing column object.
    ''' </summary>
    Friend Function getError() As String
        If isMyTargetingField() Then

            Select Case True
                Case Action_Target_Column_ID = Guid.Empty
                    Return "Missing Target Column"

                Case IsNothing(Action_Target_Column)
                    Return "Missing Target Column"
                Case Else
                    Return ""
            End Select
        ElseIf isTargetingField() Then

        End If
        Return ""
    End Function

    ''' <summary>
    ''' Collapses the value, field and __My__ variants of each arithmetic operation into one verb.
    ''' Actions without a title of their own, such as Count_Condition or the __Column counts, fall
    ''' back to the enum member name, for example "Count_Matching__Column".
    ''' </summary>
    Friend Function getAction_Title() As String
        Select Case Action
            Case Mod_Actions.Counter
                Return "Counter"
            Case Mod_Actions.Show_Results__Field
                Return "Show Field Results"

            Case Mod_Actions.Add__Value,
            Mod_Actions.Add__Column,
            Mod_Actions.Add__My__Column

                Return "Add"

            Case Mod_Actions.Subtract__Value,
            Mod_Actions.Subtract__Column,
            Mod_Actions.Subtract__My__Column
                Return "Subtract"

            Case Mod_Actions.Multiply__Value,
            Mod_Actions.Multiply__Column,
            Mod_Actions.Multiply__My__Column

                Return "Multiply"

            Case Mod_Actions.Divide_By__Value,
            Mod_Actions.Divide_By__Column,
            Mod_Actions.Divide_By__My__Column
                Return "Divide By"

            Case Mod_Actions.Divide_From__Value,
            Mod_Actions.Divide_From__Column,
            Mod_Actions.Divide_From__My__Column
                Return "Divide From"

            Case Mod_Actions.Count__Value
                Return "Count Entries"
            Case Mod_Actions.Sum___Value
                Return "Sum Total"
            Case Mod_Actions.Count_Containing___Value
                Return "Count Containing"
            Case Mod_Actions.Count_Matching__Value
                Return "Count Matching"

            Case Else
                Return Action.ToString

        End Select
    End Function

    ''' <summary>
    ''' For __My__ actions this shows the column's current result through getDB_Result, or "" when
    ''' no column has been resolved. All other actions show Example_Value.
    ''' </summary>
    Friend Function getAction_Value() As String
        Dim retVal As String = ""
        If isMyTargetingField() Then
            If IsNothing(Action_Target_Column) Then
                retVal = ""
            Else
                retVal = Action_Target_Column.getDB_Result(Nothing, True, False)
            End If

        Else

            Select Case Action
                Case Mod_Actions.Add__Column
                    retVal = Example_Value
                Case Else
                    retVal = Example_Value

            End Select

        End If

        Return retVal
    End Function

    ''' <summary>
    ''' Builds the operand text. Value actions show Example_Value, __Column actions show the title
    ''' with the source in brackets (for example "Amount[Sales]"), and __My__ actions show only the
    ''' field title. Those __My__ cases read Action_Target_Field, not the column, so
    ''' Action_Target_Field must be set for them too, as well as for Show_Results__Field and the
    ''' __Column actions.
    ''' </summary>
    Friend Function getAction_Target() As String
        Select Case Action
            Case Mod_Actions.Counter
                Return "+1 for each row"
            Case Mod_Actions.Show_Results__Field
                Return String.Format("{0}", Action_Target_Field.Field_Title)

            Case Mod_Actions.Add__Value
                Return String.Format("{0}", Example_Value)
            Case Mod_Actions.Subtract__Value
                Return String.Format("{0}", Example_Value)
            Case Mod_Actions.Multiply__Value
                Return String.Format("{0}", Example_Value)
            Case Mod_Actions.Divide_By__Value
                Return String.Format("{0}", Example_Value)
            Case Mod_Actions.Divide_From__Value
                Return String.Format("{0}", Example_Value)
            Case Mod_Actions.Count__Value
                Return ""
            Case Mod_Actions.Sum___Value
                Return ""
            Case Mod_Actions.Count_Containing___Value
                Return ""
            Case Mod_Actions.Count_Matching__Value
                Return ""

            Case Mod_Actions.Add__Column
                Return String.Format("{0}[{1}]", Action_Target_Field.Field_Title, Action_Target_Field.DB_Source)
            Case Mod_Actions.Subtract__Column
                Return String.Format("{0}[{1}]", Action_Target_Field.Field_Title, Action_Target_Field.DB_Source)
            Case Mod_Actions.Multiply__Column
                Return String.Format("{0}[{1}]", Action_Target_Field.Field_Title, Action_Target_Field.DB_Source)
            Case Mod_Actions.Divide_By__Column
                Return String.Format("{0}[{1}]", Action_Target_Field.Field_Title, Action_Target_Field.DB_Source)
            Case Mod_Actions.Divide_From__Column
                Return String.Format("{0}[{1}]", Action_Target_Field.Field_Title, Action_Target_Field.DB_Source)

            Case Mod_Actions.Add__My__Column
                Return String.Format("{0}", Action_Target_Field.Field_Title)
            Case Mod_Actions.Subtract__My__Column
                Return String.Format("{0}", Action_Target_Field.Field_Title)
            Case Mod_Actions.Multiply__My__Column
                Return String.Format("{0}", Action_Target_Field.Field_Title)
            Case Mod_Actions.Divide_By__My__Column
                Return String.Format("{0}", Action_Target_Field.Field_Title)
            Case Mod_Actions.Divide_From__My__Column
                Return String.Format("{0}", Action_Target_Field.Field_Title)

            ' Unlisted actions, such as Count_Condition and the 11001 column counts, fall back to
            ' Example_Value.
            Case Else
                Return String.Format("{0}", Example_Value)

        End Select
    End Function

    ''' <summary>
    ''' Covers the five 2100x field arithmetic actions plus Show_Results__Field. The __My__ actions
    ''' are not in this group.
    ''' </summary>
    Friend Function isTargetingField() As Boolean
        Select Case Action
            Case Mod_Actions.Add__Column,
            Mod_Actions.Subtract__Column,
            Mod_Actions.Multiply__Column,
            Mod_Actions.Divide_By__Column,
            Mod_Actions.Divide_From__Column,
            Mod_Actions.Show_Results__Field
                Return True
            Case Else
                Return False
        End Select
    End Function

    ''' <summary>
    ''' Returns Nothing for any action outside that group, even when Action_Target_Field is set.
    ''' </summary>
    Friend Function getField() As Field__Detail
        If isTargetingField() Then
            Return Action_Target_Field
        Else
            Return Nothing
        End If
    End Function
    Friend Function isMyTargetingField() As Boolean
        Select Case Action
            Case Mod_Actions.Add__My__Column,
            Mod_Actions.Subtract__My__Column,
            Mod_Actions.Multiply__My__Column,
            Mod_Actions.Divide_By__My__Column,
            Mod_Actions.Divide_From__My__Column
                Return True
            Case Else
                Return False
        End Select
    End Function
    ''' <summary>
    ''' Action_Target_Field ends up pointing to the same Field__Detail object as m's, so a change to
    ''' its DB_Result shows through both. ID is left unchanged.
    ''' </summary>
    Public Sub Import_Mod(m As Mod__Detail)
        Me.Result_Type = m.Result_Type
        Me.Action = m.Action
        Me.Example_Value = m.Example_Value
        Me.Action_Target_Column_ID = m.Action_Target_Column_ID
        Me.Action_Target_Field = m.Action_Target_Field
        Me.Action_Target_Column = m.Action_Target_Column
    End Sub

    ''' <summary>
    ''' Each 2100x action becomes its 2200x twin. Show_Results__Field and all other actions stay
    ''' unchanged. After a switch, isErrored returns True until both the column ID and the column
    ''' object are set.
    ''' </summary>
    Friend Sub switchField_Action_to_My_Action()
        Select Case Me.Action
            Case Mod_Actions.Divide_By__Column
                Me.Action = Mod_Actions.Divide_By__My__Column
            Case Mod_Actions.Divide_From__Column
                Me.Action = Mod_Actions.Divide_From__My__Column
            Case Mod_Actions.Multiply__Column
                Me.Action = Mod_Actions.Multiply__My__Column
            Case Mod_Actions.Subtract__Column
                Me.Action = Mod_Actions.Subtract__My__Column
            Case Mod_Actions.Add__Column
                Me.Action = Mod_Actions.Add__My__Column
        End Select
    End Sub
End Class


End Namespace
