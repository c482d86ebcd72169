Namespace PRIRELOR.Reports.Designer
Public Class Report__Detail
    Public groupBy As New GroupBy

    Public usedColumns As New List(Of String)

    Public Columns As New List(Of Column__Detail)
    Public Report_Type As Report_Types

    Public Links As New List(Of Link__Detail)

    Public Selected_Sources__Titles As New List(Of String)

    Public Selected_Sources__Primary As String = ""


    Public Target_Date_Type As String
    Public Conditions As Condition__Detail
    Public Enum Report_Frequencies
        Daily = 1
        Weekly = 2
        Monthly = 3
        Yearly = 4
    End Enum
    ''' <summary>
    ''' Defaults to 0, which matches no member, so getReport_Frequency then returns "0".
    ''' </summary>
    Public Report_Freq As Report_Frequencies

    'Group_By__Col_ID as matching booleans to a group_by field. This will tell the code to always show these columns and give them a distinct set of rules.
    'Group_Bys can be a matching variable of a tableId-FieldTitle

    Public Function getGroup_By_Column() As Column__Detail
        For Each col In Columns
            If col.column_type = Column_Types.Group_By Then
                Return col
            End If
        Next
        Return Nothing
    End Function
    Friend Function setGroup_By(f As Field__Detail) As Column__Detail
        For Each col In Columns
            If col.column_type = Column_Types.Group_By Then
                'If non-nothing then just delete it and make a new one. After all we are always setting the column as group by.
                Me.Columns.Remove(col)
                ' Exit For is required: removing from Columns inside For Each would throw on the
                ' next iteration. Only the first Group_By column is removed.
                Exit For
            End If
        Next
        Dim cGroup As New Column__Detail
        ' A fresh ID every call, so getColumn with the previous group-by column's ID returns
        ' Nothing.
        cGroup.ID = System.Guid.NewGuid
        cGroup.Field = f
        cGroup.column_type = Column_Types.Group_By
        cGroup.Title = f.Field_Title
        cGroup.Example_Default = "Jordan"
        cGroup.Hidden_Column = True
        ' Added last; ReOrder_Columns_By_Need moves it forward.
        Me.Columns.Add(cGroup)

        Return cGroup
    End Function
    Friend Sub Delete_Column(id As Guid)
        Dim c = getColumn(id)
        ' An unknown ID is a no-op.
        If IsNothing(c) = False Then
            Columns.Remove(c)
            Cleanup_Column(c)
        End If
    End Sub

    Private Sub Cleanup_Column(c As Column__Detail)

    End Sub

    Friend Function getColumn(iD As Guid) As Column__Detail
        For Each c In Columns
            If c.ID = iD Then
                Return c
            End If
        Next
        Return Nothing
    End Function

    Friend Function getLink(value As Guid) As Link__Detail
        For Each link In Links
            If link.ID = value Then
                Return link
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Tells whether any link other than Link_ID_to_Not_Check still uses the source at either end.
    ''' </summary>
    Friend Function hasSource(title As String, Link_ID_to_Not_Check As Guid) As Boolean
        For Each link In Links
            If link.ID = Link_ID_to_Not_Check Then
                'Ignore checking this link
            Else
                If link.Source_Field.DB_Source = title Then
                    Return True
                End If
                If link.Target_Field.DB_Source = title Then
                    Return True
                End If
            End If

        Next
        Return False
    End Function

    Friend Sub removeLink(link As Link__Detail)
        Me.Links.Remove(link)
    End Sub
    Friend Function buildSources_and_Fields() As List(Of Source__Detail)
        'This function will build the sources into a series of table names and their fields we are going to use in this report. fields can not be all of a particular table... Only specified fields actually used

        Dim Sources As New List(Of Source__Detail)

        'Build all our placeholder sources.
        Dim sorc As Source__Detail
        ' Only selected titles get a source. Fields from any other DB_Source are silently dropped
        ' in the loops below.
        For Each title In Me.Selected_Sources__Titles
            sorc = New Source__Detail
            sorc.Title = title
            sorc.Fields = New List(Of Field__Detail)
            Sources.Add(sorc)
        Next
        'now start popping fields into our source.
        For Each column In Me.Columns
            Select Case column.column_type
                ' Only regular and group-by columns add their own field; other column types add
                ' fields only through mod rules and conditions.
                Case Column_Types.Regular_Column, Column_Types.Group_By
                    For Each source In Sources
                        If source.Title = column.Field.DB_Source Then
                            If IsNothing(source.getField_By_Title(column.Field.Field_Title)) Then
                                source.Fields.Add(column.Field)
                            Else
                                'Field already in this source.
                            End If
                            Exit For
                        End If
                    Next
            End Select
            'Also consider if this field from different sources is being imported over.
            '   Should really consider all the possible source fields needed to do the mods, but for now we can assume we just want the target fields
            For Each mods In column.Mod_Rules
                If mods.isTargetingField = True Then
                    For Each source In Sources
                        If source.Title = mods.Action_Target_Field.DB_Source Then
                            If IsNothing(source.getField_By_Title(mods.Action_Target_Field.Field_Title)) Then
                                source.Fields.Add(mods.Action_Target_Field)
                            Else
                                'Prevents adding the same field to the srouce multiple times.
                            End If
                            Exit For
                        End If
                    Next

                End If
            Next


            'Also need to detect any condition trees here regarding if a field is used.
            column.Condition.getSources_and_Fields(Sources)
        Next
        'we must also detect conditions needing field calls
        Me.Conditions.getSources_and_Fields(Sources)

        'We have all the fields we could possibly need, BUT, we do not have any links needing the fields to make the appropriate links

        For Each l In Links
            For Each source In Sources
                If source.Title = l.Target_Field.DB_Source Then
                    If IsNothing(source.getField_By_Title(l.Target_Field.Field_Title)) Then
                        source.Fields.Add(l.Target_Field)
                    End If
                End If

                If source.Title = l.Source_Field.DB_Source Then
                    If IsNothing(source.getField_By_Title(l.Source_Field.Field_Title)) Then
                        source.Fields.Add(l.Source_Field)
                    End If
                End If
            Next
        Next
        Return Sources
    End Function


    ''' <summary>
    ''' Throws if Conditions is Nothing.
    ''' </summary>
    Friend Function check_Condition() As Boolean
        'Checks to see if the condition is still valid, as in, do not need to test the specific conditions, but can we move on with the logic we have already set and use it?
        Return Me.Conditions.check_Conditions()
    End Function

    Friend Sub ReOrder_Columns_By_Need()
        'First we must see if we need to actually re-order columns. Things will happen. This will be called in a lot of different situations most of the time there will be no difference.
        'We are looking for a certain situation where a column needs another column to mod it first. If that is NOT the case, do not reorder.
        Dim myNewOrder As New List(Of Column__Detail)


        'First, we want to prioritize any group by columns and place them at the start of the list.
        Dim i As Integer = 0
        ' First pass: moves every Group_By column and every regular column without mod rules into
        ' myNewOrder, keeping their original relative order. So group-by columns lead only ahead
        ' of the dependent columns, not ahead of plain regular columns. i advances only when
        ' nothing was removed, because RemoveAt shifts the next column into slot i.
        While i <= Me.Columns.Count - 1
            If Me.Columns(i).column_type = Column_Types.Group_By Then
                myNewOrder.Add(Me.Columns(i))
                Me.Columns.RemoveAt(i)
            ElseIf Me.Columns(i).column_type = Column_Types.Regular_Column Then
                If Me.Columns(i).Mod_Rules.Count = 0 Then
                    myNewOrder.Add(Me.Columns(i))
                    Me.Columns.RemoveAt(i)
                Else
                    i += 1
                End If
            Else
                i += 1
            End If
        End While
        'Ok so now we have any priorities.
        Dim lastFound = False
        ' Second pass: a column with mod rules moves only once every rule with isMyTargetingField
        ' points at a column ID already in myNewOrder. After each move the scan restarts from
        ' index 0, since that move may unblock an earlier column. A full scan that moves nothing
        ' ends the loop.
        While True
            i = 0
            While i <= Me.Columns.Count - 1
                'Columns with mod rules.
                If Me.Columns(i).Mod_Rules.Count > 0 Then
                    For Each m In Me.Columns(i).Mod_Rules
                        If m.isMyTargetingField = True Then

                            '     Here we want to make sure the target column from this mod action exists in the myNewOrder list.
                            lastFound = False

                            For Each pcol In myNewOrder
                                If m.Action_Target_Column_ID = pcol.ID Then
                                    lastFound = True
                                    Exit For
                                End If
                            Next
                            If lastFound = False Then
                                i += 1
                                ' One unplaced target is enough to hold this column back; the jump
                                ' also leaves the For Each over its rules.
                                GoTo theSkip
                            End If

                        End If
                    Next

                    myNewOrder.Add(Columns(i))
                    Me.Columns.RemoveAt(i)
                    ' Jumps to the end of the outer While, so scanning starts over with i = 0.
                    GoTo start_Again
                Else
                    i += 1
                End If
theSkip:
            End While
            Exit While
start_Again:
        End While
        ' Columns that were never placed are appended in their original order. These are columns
        ' in a dependency cycle, columns whose target column is absent, and non-regular columns
        ' without mod rules.
        If Me.Columns.Count > 0 Then
            myNewOrder.AddRange(Me.Columns.ToArray)
            Me.Columns.Clear()
        End If
        Me.Columns.AddRange(myNewOrder.ToArray)

    End Sub
    Friend Function buildSources_and_Fieldsdb() As List(Of DB_Source__Detail)
        'This function will build the Sourcesdb into a series of table names and their fields we are going to use in this report. fields can not be all of a particular table... Only specified fields actually used

        Dim Sources As New List(Of DB_Source__Detail)

        Dim Sourcesdb As DB_Source__Detail
        For Each title In Me.Selected_Sources__Titles
            ' Fails fast: an unknown title throws instead of returning a partial list.
            Sourcesdb = DB_Source__Mgr.getDB(title)
            If IsNothing(Sourcesdb) = True Then
                Throw New Exception("Failed to collect source: " & title)
            End If
            ' Reset so the list holds only the fields this report needs.
            Sourcesdb.Fields = New List(Of Field__Detail)
            'Add in the link relationship if we want to do any additional filtering with it.
            For Each link In Me.Links
                ' Only the first link whose target is this source is kept.
                If link.Target_Field.DB_Source = Sourcesdb.DB_Source Then
                    Sourcesdb.Link = link
                    Exit For
                End If
            Next

            Sources.Add(Sourcesdb)
        Next
        'now start popping fields into our source.
        For Each column In Me.Columns
            Select Case column.column_type
                ' As in buildSources_and_Fields, regular and group-by columns add their own field
                ' here.
                Case Column_Types.Regular_Column, Column_Types.Group_By
                    For Each source In Sources
                        If source.DB_Source = column.Field.DB_Source Then
                            If IsNothing(source.getField_By_Title(column.Field.Field_Title)) Then
                                source.Fields.Add(column.Field)
                            Else
                                'Field already in this source.
                            End If
                            Exit For
                        End If
                    Next
            End Select
            'Also consider if this field from different sources is being imported over.
            '   Should really consider all the possible source fields needed to do the mods, but for now we can assume we just want the target fields
            For Each mods In column.Mod_Rules
                If mods.isTargetingField = True Then
                    For Each source In Sources
                        If source.DB_Source = mods.Action_Target_Field.DB_Source Then
                            If IsNothing(source.getField_By_Title(mods.Action_Target_Field.Field_Title)) Then
                                source.Fields.Add(mods.Action_Target_Field)
                            Else
                                'Prevents adding the same field to the srouce multiple times.
                            End If
                            Exit For
                        End If
                    Next

                End If
            Next


            'Also need to detect any condition trees here regarding if a field is used.
            column.Condition.getSources_and_Fieldsdb(Sources)
        Next
        'we must also detect conditions needing field calls
        Me.Conditions.getSources_and_Fieldsdb(Sources)

        'We have all the fields we could possibly need, BUT, we do not have any links needing the fields to make the appropriate links

        For Each l In Links
            For Each source In Sources
                If source.DB_Source = l.Target_Field.DB_Source Then
                    If IsNothing(source.getField_By_Title(l.Target_Field.Field_Title)) Then
                        source.Fields.Add(l.Target_Field)
                    End If
                End If

                If source.DB_Source = l.Source_Field.DB_Source Then
                    If IsNothing(source.getField_By_Title(l.Source_Field.Field_Title)) Then
                        source.Fields.Add(l.Source_Field)
                    End If
                End If
            Next
        Next
        Return Sources
    End Function
    Friend Function getReport_Frequency() As String
        Return Me.Report_Freq.ToString
    End Function
    ''' <summary>
    ''' Expects the exact names produced by getReport_Frequency, e.g. "Weekly" sets 2. Any other
    ''' text leaves Report_Freq unchanged.
    ''' </summary>
    Friend Sub setReport_Frequency(text As String)
        Select Case text
            Case "Daily"
                Me.Report_Freq = Report_Frequencies.Daily
            Case "Weekly"
                Me.Report_Freq = Report_Frequencies.Weekly
            Case "Monthly"
                Me.Report_Freq = Report_Frequencies.Monthly
            Case "Yearly"
                Me.Report_Freq = Report_Frequencies.Yearly
            Case Else
                Exit Sub
        End Select
    End Sub

End Class
End Namespace
