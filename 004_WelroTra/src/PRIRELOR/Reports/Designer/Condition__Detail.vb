' Condition__Detail models a report filter as a tree. Each node is either a Field_Check, which
' tests one field's DB_Result against a formula and a target value, or a List_of_Conditions whose
' children are evaluated together by check_Conditions. check_Conditions walks the children,
' recursing into nested lists and calling check_Condition for field checks. Other helpers find or
' remove a direct child by ID, gather the tree's target fields into source lists or a flat list,
' and copy settings from another node with Import.
Namespace PRIRELOR.Reports.Designer
    Public Class Condition__Detail
        ''' <summary>
        ''' Set to a new Guid in the constructor and never copied by Import. getCondation and
        ''' removeCondation match children on it.
        ''' </summary>
        Public ID As Guid
        Public Condition_Type As Condition_Types
        Public Target_Field As Field__Detail

        ''' <summary>
        ''' Child nodes of this node. A child can hold its own list, which makes the structure a
        ''' tree; the recursive helpers descend through it.
        ''' </summary>
        Public Condition_List As New List(Of Condition__Detail)


        Public Enum Check_Methods
            [And] = 1
            [Or] = 2
        End Enum
        ''' <summary>
        ''' Read on a child when it fails: And ends evaluation with False, while Or lets evaluation
        ''' carry on to the next child.
        ''' </summary>
        Public Check_Method As Check_Methods

        Public Enum Condition_Types
            ''' <summary>
            ''' Not_Used and none share the value 0, so the two always compare equal. The
            ''' constructor starts every node as Not_Used.
            ''' </summary>
            Not_Used = 0
            none = 0
            Field_Check = 1
            List_of_Conditions = 2
        End Enum

        ''' <summary>
        ''' Values in the 100s are numeric comparisons and values in the 200s are string checks.
        ''' getFormulaTitle builds display text from these member names, so renaming a member also
        ''' changes the text shown to the user.
        ''' </summary>
        Public Enum Formula_Types
            Number__Equals = 101
            Number__Greater_than = 102
            Number__Less_than = 103
            Number__Greater_than_Or_Equal_To = 104
            Number__Less_than_Or_Equal_To = 105
            Number__Is_Zero = 106
            Number__Is_Not_Zero = 107
            String__Equals = 201
            String__Contains = 202
            String__Does_Not_Contain = 203
            String__Is_Empty = 204
            String__Is_Not_Empty = 205
        End Enum
        Public Formula_Type As Formula_Types


        ''' <summary>
        ''' Starts as "" so that the string checks do not receive Nothing on a new node.
        ''' </summary>
        Public Target_Value As String = ""
        Public Check__Case_Sensitive As Boolean

        Sub New()
            Me.Condition_Type = Condition_Types.Not_Used
            ID = Guid.NewGuid
        End Sub

        ''' <summary>
        ''' Copies every setting except ID. The children are added as the same object references,
        ''' and Target_Field is shared too, so later edits to those objects are seen through both
        ''' nodes.
        ''' </summary>
        Friend Sub Import(selected_Condition As Condition__Detail)
            Target_Field = selected_Condition.Target_Field
            Check_Method = selected_Condition.Check_Method
            Condition_Type = selected_Condition.Condition_Type
            Condition_List.Clear()
            Condition_List.AddRange(selected_Condition.Condition_List.ToArray)
            Formula_Type = selected_Condition.Formula_Type
            Target_Value = selected_Condition.Target_Value
            Check__Case_Sensitive = selected_Condition.Check__Case_Sensitive

        End Sub

        ''' <summary>
        ''' A list node returns its child count, such as "3 conditions". A field check on "Price"
        ''' with Number__Greater_than and "10" gives "Price Greater than 10". A node with no field
        ''' returns "".
        ''' </summary>
        Friend Function getShort() As String
            If Me.Condition_Type = Condition_Types.List_of_Conditions Then Return Condition_List.Count & " conditions"
            If IsNothing(Target_Field) Then Return ""
            Return Target_Field.Field_Title & " " & getFormulaTitle() & " " & Target_Value

        End Function

        ''' <summary>
        ''' Number__Equals shows "=". Every other type drops its prefix and turns underscores into
        ''' spaces, so String__Does_Not_Contain becomes "Does Not Contain".
        ''' </summary>
        Private Function getFormulaTitle() As String
            Select Case Me.Formula_Type
                Case Formula_Types.Number__Equals : Return "="
                Case Else : Return Me.Formula_Type.ToString.Replace("Number__", "").Replace("String__", "").Replace("_", " ")
            End Select
        End Function


        ''' <summary>
        ''' An empty list passes. Not_Used children are skipped, and a passing child marks haveOne.
        ''' A failing And child returns False at once, while a failing Or child is ignored. The
        ''' result is then haveOne, so at least one child must pass. For example, [pass/And,
        ''' fail/Or] gives True, [fail/Or, fail/Or] gives False, and a list made only of Not_Used
        ''' children also gives False.
        ''' </summary>
        Friend Function check_Conditions() As Boolean
            If Condition_List.Count = 0 Then Return True
            Dim haveOne As Boolean = False
            For Each xformula In Condition_List
                Dim this_Pass As Boolean = False
                Select Case xformula.Condition_Type
                    Case Condition_Types.Field_Check : this_Pass = xformula.check_Condition()
                    Case Condition_Types.List_of_Conditions : this_Pass = xformula.check_Conditions()
                    Case Condition_Types.Not_Used : Continue For
                End Select
                ' In a single-line If, the statement after the colon belongs to the Then clause,
                ' so Continue For runs only when the child passed.
                If this_Pass Then haveOne = True : Continue For
                ' An unset method (0) counts as And, and the value is written back onto the child
                ' object.
                If xformula.Check_Method = Nothing Then xformula.Check_Method = Check_Methods.And
                If xformula.Check_Method = Check_Methods.And Then Return False
            Next
            Return haveOne
        End Function

        Friend Function check_Condition() As Boolean
            ' Reads Target_Field.DB_Result, so Target_Field must be set. Contains,
            ' Does_Not_Contain and Number__Equals are handled here; every other type is passed
            ' to check_Condition(v) with the field's result.
            Select Case Me.Formula_Type
                ' Both case-insensitive branches upper-case the two strings before comparing. A
                ' match returns True; a miss falls through to the final Return False.
                Case Formula_Types.String__Contains
                    If Me.Check__Case_Sensitive Then
                        If Target_Field.DB_Result.Contains(Target_Value) Then Return True

                    Else
                        If Target_Field.DB_Result.ToUpper.Contains(Target_Value.ToUpper) Then Return True
                    End If

                Case Formula_Types.String__Does_Not_Contain
                    If Me.Check__Case_Sensitive Then
                        If Target_Field.DB_Result.Contains(Target_Value) Then Return False
                        Return True
                    Else
                        If Target_Field.DB_Result.ToUpper.Contains(Target_Value.ToUpper) Then Return False
                        Return True

                    End If

                Case Formula_Types.Number__Equals
                    ' A mismatch also falls through to Return False.
                    If sDecimal(Target_Field.DB_Result) = sDecimal(Target_Value) Then Return True

                Case Else
                    Return check_Condition(Target_Field.DB_Result)
            End Select
            Return False
        End Function

        ''' <summary>
        ''' Tests a supplied value instead of the field's result. For example, Contains without case
        ''' sensitivity matches "abc" inside "xABCy". Is_Empty treats both Nothing and "" as empty.
        ''' Any type not listed, including the default 0, returns False.
        ''' </summary>
        Friend Function check_Condition(v As String) As Boolean
            Select Case Me.Formula_Type
                Case Formula_Types.Number__Equals
                    Return sDecimal(v) = sDecimal(Target_Value)
                Case Formula_Types.Number__Greater_than
                    Return sDecimal(v) > sDecimal(Target_Value)
                Case Formula_Types.Number__Less_than
                    Return sDecimal(v) < sDecimal(Target_Value)
                Case Formula_Types.Number__Greater_than_Or_Equal_To
                    Return sDecimal(v) >= sDecimal(Target_Value)
                Case Formula_Types.Number__Less_than_Or_Equal_To
                    Return sDecimal(v) <= sDecimal(Target_Value)
                ' The zero checks ignore Target_Value.
                Case Formula_Types.Number__Is_Not_Zero
                    Return sDecimal(v) <> 0
                Case Formula_Types.Number__Is_Zero
                    Return sDecimal(v) = 0
                Case Formula_Types.String__Equals
                    If Me.Check__Case_Sensitive Then
                        Return v.Equals(Target_Value)
                    Else
                        Return v.ToUpper.Equals(Target_Value.ToUpper)
                    End If
                Case Formula_Types.String__Contains
                    If Me.Check__Case_Sensitive Then
                        Return v.Contains(Target_Value)
                    Else
                        Return v.ToUpper.Contains(Target_Value.ToUpper)
                    End If
                Case Formula_Types.String__Does_Not_Contain
                    If Me.Check__Case_Sensitive Then
                        Return Not v.Contains(Target_Value)
                    Else
                        Return Not v.ToUpper.Contains(Target_Value.ToUpper)
                    End If
                Case Formula_Types.String__Is_Empty
                    Return String.IsNullOrEmpty(v)
                Case Formula_Types.String__Is_Not_Empty
                    Return Not String.IsNullOrEmpty(v)
            End Select
            Return False
        End Function

        ''' <summary>
        ''' Searches only the direct children, not nested lists, and returns Nothing when no child
        ''' has the ID.
        ''' </summary>
        Friend Function getCondation(ID As Guid) As Condition__Detail
            For Each x In Condition_List
                If x.ID = ID Then Return x
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Removes the first direct child with the ID. The method returns straight after Remove, so
        ''' the For Each never moves on over the changed list, which would otherwise raise an error.
        ''' </summary>
        Friend Function removeCondation(ID As Guid) As Boolean
            For Each x In Condition_List
                If x.ID = ID Then
                    Condition_List.Remove(x)
                    Return True

                End If
            Next
            Return False
        End Function

        ''' <summary>
        ''' Each field-check child's Target_Field must be set. The field is added to the first
        ''' source whose Title equals the field's DB_Source, unless that source already has a field
        ''' with the same title. Fields with no matching source are ignored, and nested lists are
        ''' handled recursively.
        ''' </summary>
        Friend Sub getSources_and_Fields(lst As List(Of Source__Detail))
            For Each x In Condition_List
                If x.Condition_Type = Condition_Types.Field_Check Then
                    For Each xsource In lst
                        If xsource.Title = x.Target_Field.DB_Source Then
                            If Not IsNothing(xsource.getField_By_Title(x.Target_Field.Field_Title)) Then Exit For
                            xsource.Fields.Add(x.Target_Field)
                            Exit For
                        End If
                    Next
                ElseIf x.Condition_Type = Condition_Types.List_of_Conditions Then
                    x.getSources_and_Fields(lst)
                End If
            Next
        End Sub

        ''' <summary>
        ''' Works the same way as getSources_and_Fields, but matches on DB_Source__Detail.DB_Source
        ''' instead of Title.
        ''' </summary>
        Friend Sub getSources_and_Fieldsdb(lst As List(Of DB_Source__Detail))
            For Each x In Condition_List
                If x.Condition_Type = Condition_Types.Field_Check Then
                    For Each xsource In lst
                        If xsource.DB_Source = x.Target_Field.DB_Source Then
                            If Not IsNothing(xsource.getField_By_Title(x.Target_Field.Field_Title)) Then Exit For
                            xsource.Fields.Add(x.Target_Field)
                            Exit For
                        End If
                    Next
                ElseIf x.Condition_Type = Condition_Types.List_of_Conditions Then
                    x.getSources_and_Fieldsdb(lst)
                End If
            Next
        End Sub


        ''' <summary>
        ''' Flattens the whole tree's target fields into allFields without checking for duplicates.
        ''' A field used by two conditions is added twice, and Not_Used children are skipped.
        ''' </summary>
        Friend Sub Collect_Fields(allFields As List(Of Field__Detail))
            For Each x In Condition_List
                If x.Condition_Type = Condition_Types.Field_Check Then
                    allFields.Add(x.Target_Field)
                ElseIf x.Condition_Type = Condition_Types.List_of_Conditions Then
                    x.Collect_Fields(allFields)
                End If
            Next
        End Sub


    End Class
End Namespace
