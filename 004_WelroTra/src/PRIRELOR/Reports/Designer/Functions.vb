' Computes report-designer cell values over a list of DB_Columns rows, reading their properties by
' name through reflection. Most helpers first narrow the rows to one group: those whose grouping
' property, as a string, equals the current group value. They then count, sum, filter or average a
' property within that group. EvaluateExObject is the entry point. With no expression it calls one
' helper chosen by the field name; otherwise it walks the expression's tokens left to right and
' combines helper results with +, / or DateDifference, reading the ColumnOperations settings in
' the order field tokens appear.
Imports System
Imports System.Collections.Generic
Imports System.Linq
Imports System.Text.RegularExpressions

Namespace PRIRELOR.Reports.Designer
Public Class Functions

    ''' <summary>
    ''' Collects the distinct string forms of one property across all rows, in first-seen order.
    ''' Rows that lack the property or hold Nothing are skipped, so an empty or non-matching list
    ''' gives an empty result.
    ''' </summary>
    Public Shared Function GetDistinctValuesObject(ByVal propertyName As String, ByVal objectList As List(Of DB_Columns)) As List(Of String)
        Dim values As New List(Of String)()

        For Each obj As DB_Columns In objectList
            Dim prop As System.Reflection.PropertyInfo = obj.[GetType]().GetProperty(propertyName)

            If prop IsNot Nothing Then
                Dim value As Object = prop.GetValue(obj, Nothing)

                If value IsNot Nothing AndAlso Not values.Contains(value.ToString()) Then
                    values.Add(value.ToString())
                End If
            End If
        Next

        Return values
    End Function

    ''' <summary>
    ''' Matches on Field_Title, not Field_Name, and returns the Field_Name of the first match, or
    ''' Nothing when no title matches.
    ''' </summary>
    Public Shared Function FindFieldByName(ByVal fieldTitleToFind As String, ByVal list As List(Of Field__Detail)) As String
        For Each field As Field__Detail In list
            If field.Field_Title = fieldTitleToFind Then
                Return field.Field_Name
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Same first-match search on Field_Title as FindFieldByName, but returns the whole entry, or
    ''' Nothing.
    ''' </summary>
    Public Shared Function FindFieldByTitle(ByVal fieldTitleToFind As String, ByVal list As List(Of Field__Detail)) As Field__Detail
        For Each field As Field__Detail In list
            If field.Field_Title = fieldTitleToFind Then
                Return field
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Averages the entries that parse as Double and drops the rest. If none parse, the count of
    ''' input strings is returned instead: {"2","4","x"} gives 3, {"a","b"} gives 2, and an empty
    ''' list gives 0.
    ''' </summary>
    Public Shared Function getAverageValue(ByVal values As List(Of String)) As Double
        Dim values1 As New List(Of Double)()
        For Each str As String In values
            Dim temp As Double
            If Double.TryParse(str, temp) Then
                values1.Add(temp)
            End If
        Next

        If values1.Count = 0 Then
            Return values.Count
        Else
            Return values1.Average()
        End If
    End Function

    ''' <summary>
    ''' Returns the value of one report cell for the group currentelement, rounded to 3 places and
    ''' converted to a string.
    ''' </summary>
    Public Shared Function EvaluateExObject(ByVal fields As List(Of Field__Detail), ByVal dbObject As List(Of DB_Columns), ByVal expression As String, ByVal currentelement As String, ByVal groupedby As String, ByVal data As ColumnOperations, Optional ByVal fieldname As String = "default") As String
        Dim ops As Object = Nothing
        ' Indexes data.countOrSum, data.Status and data.Task. It advances once per field token, so
        ' the nth field in the expression uses the nth entry of each list.
        Dim i As Integer = 0

        ' With no expression, a single helper is chosen by fieldname, and only entry 0 of the
        ' per-field settings is read.
        If expression Is Nothing Then
            If fieldname = "Task_ID" Then
                ops = Functions.getDBaseTaskObject(groupedby, currentelement, dbObject, data.Task(i))
            ElseIf fieldname = "Status" Then
                ' "Completed" counts with option 2; "Canceled" and any other status count with
                ' option 1.
                If data.Status(i) = "Canceled" Then
                    ops = Functions.getDBaseCallStatusObject(groupedby, dbObject, currentelement, 1)
                ElseIf data.Status(i) = "Completed" Then
                    ops = Functions.getDBaseCallStatusObject(groupedby, dbObject, currentelement, 2)
                Else
                    ops = Functions.getDBaseCallStatusObject(groupedby, dbObject, currentelement, 1)
                End If
            Else
                ' When a condition value is set, the filtered group values are counted or summed.
                ' When it is Nothing, they are averaged instead.
                If (data.Convitionvalue IsNot Nothing) Then
                    If data.countOrSum(i) = "Count" Then
                        ops = Functions.GetDailyValuesObject(groupedby, currentelement, dbObject, fieldname, data.ConditionName, data.Condition, data.Convitionvalue).Count
                    Else
                        ' Summing needs every filtered value to parse as Double. If any fails, the
                        ' count of filtered values is returned instead.
                        Try
                            ops = Functions.GetDailyValuesObject(groupedby, currentelement, dbObject, fieldname, data.ConditionName, data.Condition, data.Convitionvalue).Select(Function(str) Double.Parse(str)).ToList().Sum()
                        Catch ex As Exception
                            ops = Functions.GetDailyValuesObject(groupedby, currentelement, dbObject, fieldname, data.ConditionName, data.Condition, data.Convitionvalue).Count
                        End Try

                    End If
                Else
                    ops = Functions.getAverageValue(Functions.GetDailyValuesObject(groupedby, currentelement, dbObject, fieldname, data.ConditionName, data.Condition, data.Convitionvalue))
                End If
            End If
            ' ops is Object, so this call binds late; an average of 2.3456 becomes "2.346".
            Return CStr(Math.Round(ops, 3))
        End If

        ' Splits on DateDifference and on +, /, ( and ) (keeping them as tokens because they are
        ' captured), or on whitespace. For example, "A + B" yields A, +, B, and "A DateDifference
        ' B" yields A, DateDifference, B.
        Dim expressionParts As String() = Regex.Split(expression, "(\bDateDifference\b|[+/\(\)])\s*|\s+")
        Dim operators As New Stack(Of Object)()
        Dim currentValue As Object = Nothing
        Dim nextValue As Object = Nothing
        Dim nextOperator As String = Nothing

        ' Tokens are applied strictly left to right with no precedence, so "A / B + C" evaluates
        ' as (A / B) + C.
        For Each part As String In expressionParts

            If IsNumeric(part) Then
                If currentValue Is Nothing Then
                    currentValue = Convert.ToInt32(part)
                Else
                    nextValue = Convert.ToInt32(part)
                    If nextOperator = "+" Then
                        currentValue = Math.Round(currentValue + nextValue, 2)
                    ElseIf nextOperator = "/" Then
                        currentValue = Math.Round(currentValue / nextValue, 2)
                    End If
                    nextOperator = Nothing
                    nextValue = Nothing
                End If
            Else
                ' An operator is only remembered here; it is applied when the next value token
                ' arrives.
                If part = "+" Or part = "/" Then
                    nextOperator = part
                ElseIf part = "DateDifference" Then
                    nextOperator = part
                ElseIf Not part = "" Then
                    ' Each field token is first turned into a number by the mode for its position:
                    ' Count gives a row count (Status and Task_ID use their own counters), Sum
                    ' gives a property total, and any other mode gives the group average rounded
                    ' to 2 places.
                    If data.countOrSum(i) = "Count" Then
                        If part = "Status" Then
                            If data.Status(i) = "Completed" Then
                                nextValue = Functions.getDBaseCallStatusObject(groupedby, dbObject, currentelement, 2)
                            ElseIf data.Status(i) = "Canceled" Then
                                nextValue = Functions.getDBaseCallStatusObject(groupedby, dbObject, currentelement, 1)
                            Else
                                nextValue = Functions.getDBaseCallStatusObject(groupedby, dbObject, currentelement, 1)
                            End If
                            i += 1
                        ElseIf part = "Task_ID" Then
                            nextValue = Functions.getDBaseTaskObject(groupedby, currentelement, dbObject, data.Task(i))
                            i += 1
                        Else
                            nextValue = Functions.getDBaseCountObject(groupedby, currentelement, dbObject, part)
                            i += 1
                        End If
                    ElseIf data.countOrSum(i) = "Sum" Then
                        nextValue = Functions.getDBaseSumObject(groupedby, currentelement, dbObject, part)
                        i += 1
                    Else

                        nextValue = Math.Round(Functions.getAverageValue(Functions.GetDailyValuesObject(groupedby, currentelement, dbObject, part, data.ConditionName, data.Condition, data.Convitionvalue)), 2)
                        i += 1
                    End If
                    If currentValue Is Nothing Then

                        ' A first field whose Data_Type is datetime, DateTime or date keeps its
                        ' name rather than a number. A following DateDifference or / can then use
                        ' it as a column name.
                        If (Functions.FindDataTypeByFieldName(part, fields) = "datetime") Or (Functions.FindDataTypeByFieldName(part, fields) = "DateTime" Or (Functions.FindDataTypeByFieldName(part, fields) = "date")) Then
                            currentValue = part
                        Else
                            currentValue = nextValue
                        End If
                    Else
                        If nextOperator = "+" Then
                            nextValue = nextValue
                            ' Math.Round with two digits rounds half to even, so 2.125 gives
                            ' 2.12.
                            currentValue = Math.Round(currentValue + nextValue, 2)
                        ElseIf nextOperator = "/" Then
                            nextValue = nextValue
                            If IsNumeric(currentValue) And IsNumeric(nextValue) Then
                                currentValue = currentValue / nextValue
                            Else
                                ' When the left side is still a column name, the group's value
                                ' count for that column is divided by the right-hand number.
                                currentValue = (Functions.GetDailyValuesObject(groupedby, currentelement, dbObject, currentValue, data.ConditionName, data.Condition, data.Convitionvalue).Count) / nextValue
                            End If

                        ElseIf nextOperator = "DateDifference" Then
                            ' The right-hand field's computed number is discarded; its name is
                            ' used as the second date column.
                            nextValue = part
                            currentValue = Functions.GetDTDiffObject(dbObject, currentValue, nextValue, groupedby, currentelement)
                            ' Gives the group's mean of (second date - first date) in seconds. For
                            ' example, 09:00 to 10:30 on every row gives 5400.
                            currentValue = Math.Round(Functions.CalculateAverageInSeconds(currentValue), 2)
                        End If
                        ' Clearing the pending operator means a field that arrives with no
                        ' operator before it is computed, but its value is not folded into the
                        ' result.
                        nextOperator = Nothing
                        nextValue = Nothing
                    End If
                End If
            End If
        Next
        Return CStr(Math.Round(currentValue, 3))
    End Function

    ''' <summary>
    ''' Adds each span's TotalSeconds and divides by the count. An empty list gives NaN, since
    ''' Double 0/0 is NaN.
    ''' </summary>
    Public Shared Function CalculateAverageInSeconds(ByVal timeSpans As List(Of TimeSpan)) As Double
        Dim totalSeconds As Double = timeSpans.Sum(Function(ts) ts.TotalSeconds)
        Dim averageSeconds As Double = totalSeconds / timeSpans.Count

        Return averageSeconds
    End Function

    ''' <summary>
    ''' Returns Nothing both when the property does not exist and when it holds Nothing.
    ''' </summary>
    Private Shared Function GetPropertyValue(ByVal obj As Object, ByVal propertyName As String) As Object
        Dim prop As System.Reflection.PropertyInfo = obj.[GetType]().GetProperty(propertyName)
        If prop IsNot Nothing Then
            Return prop.GetValue(obj, Nothing)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Yields one span per row in the group, taken as the second date minus the first, so the span
    ''' is negative when the second date is earlier.
    ''' </summary>
    Public Shared Function GetDTDiffObject(ByVal DBList As List(Of DB_Columns), ByVal Date1ColumnName As String, ByVal Date2ColumnName As String, ByVal groupedBy As String, ByVal GBIndex As String) As List(Of TimeSpan)
        Dim timeSpans As New List(Of TimeSpan)()

        For Each row As DB_Columns In DBList
            If GetPropertyValue(row, groupedBy) = GBIndex Then
                Dim date1 As DateTime = GetPropertyValue(row, Date1ColumnName)
                Dim date2 As DateTime = GetPropertyValue(row, Date2ColumnName)
                Dim timeSpan As TimeSpan = (date2 - date1)
                timeSpans.Add(timeSpan)

            End If
        Next

        Return timeSpans
    End Function

    ''' <summary>
    ''' Returns the Data_Type of the first entry whose Field_Name matches, or Nothing when there is
    ''' none.
    ''' </summary>
    Public Shared Function FindDataTypeByFieldName(ByVal fieldNameToFind As String, ByVal list As List(Of Field__Detail)) As String
        For Each field As Field__Detail In list
            If field.Field_Name = fieldNameToFind Then
                Return field.Data_Type
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Counts the rows whose grouping property, as a string, equals groupedByindex; rows whose
    ''' grouping value is Nothing are not counted.
    ''' </summary>
    Public Shared Function getDBaseCountObject(ByVal groupby As String, ByVal groupedByindex As String, ByVal dblist As List(Of DB_Columns), ByVal columnValue As String) As Integer

        Dim i As Integer = 0

        For Each row As DB_Columns In dblist
            Dim a As Object = GetPropertyValue(row, groupby)
            If a IsNot Nothing Then
                If a.ToString = groupedByindex Then
                    i += 1

                End If
            End If

        Next
        Return i
    End Function

    ''' <summary>
    ''' Adds the columnValue property's value for each matching row, so that value must convert to
    ''' Integer.
    ''' </summary>
    Public Shared Function getDBaseSumObject(ByVal groupby As String, ByVal groupedByindex As String, ByVal dblist As List(Of DB_Columns), ByVal columnValue As String) As Integer

        Dim i As Integer = 0

        For Each row As DB_Columns In dblist
            Dim a As Object = GetPropertyValue(row, groupby)
            If a IsNot Nothing Then
                If a.ToString = groupedByindex Then
                    ' The running total is Integer, so each added value is converted to Integer as
                    ' it is added.
                    i += GetPropertyValue(row, columnValue)

                End If
            End If

        Next
        Return i
    End Function

    ''' <summary>
    ''' Returns the string values of one property across a group's rows. When conditionValue is
    ''' non-empty, only values passing the numeric comparison are kept.
    ''' </summary>
    Public Shared Function GetDailyValuesObject(ByVal groupedby As String, ByVal groupbyindex As String, ByVal list As List(Of DB_Columns), ByVal propertyName As String, ByVal conditionName As String, ByVal condition As String, ByVal conditionValue As String) As List(Of String)
        Dim values As New List(Of String)()
        ' Both the wording and the symbol forms are accepted; the wording is converted to a symbol
        ' here.
        If condition = "Greater than" Then
            condition = ">"
        ElseIf condition = "Less than" Then
            condition = "<"
        ElseIf condition = "Greater than or equal to" Then
            condition = ">="
        ElseIf condition = "Less than or equal to" Then
            condition = "<="
        End If

        For Each obj As DB_Columns In list

            Dim a As Object = GetPropertyValue(obj, groupedby)
            If a IsNot Nothing Then
                If a.ToString = groupbyindex Then
                    Dim prop As System.Reflection.PropertyInfo = obj.[GetType]().GetProperty(propertyName)

                    If prop IsNot Nothing Then
                        Dim value As Object = prop.GetValue(obj, Nothing)

                        If value IsNot Nothing Then
                            ' Both sides are compared as Double. For example, values 3, 7 and 10
                            ' with "Greater than" and "5" give {"7","10"}. A condition outside the
                            ' four forms keeps nothing.
                            If Not String.IsNullOrEmpty(conditionValue) Then
                                Select Case condition
                                    Case ">"
                                        If CDbl(value) > CDbl(conditionValue) Then
                                            values.Add(value.ToString())
                                        End If
                                    Case "<"
                                        If CDbl(value) < CDbl(conditionValue) Then
                                            values.Add(value.ToString())
                                        End If
                                    Case ">="
                                        If CDbl(value) >= CDbl(conditionValue) Then
                                            values.Add(value.ToString())
                                        End If
                                    Case "<="
                                        If CDbl(value) <= CDbl(conditionValue) Then
                                            values.Add(value.ToString())
                                        End If
                                End Select
                            Else
                                values.Add(value.ToString())
                            End If
                        End If
                    End If
                End If
            End If
        Next

        Return values
    End Function

    ''' <summary>
    ''' Counts the group's rows whose Task_ID equals searchstring exactly.
    ''' </summary>
    Public Shared Function getDBaseTaskObject(ByVal groupedby As String, ByVal columnvalue As String, ByVal objectlist As List(Of DB_Columns), ByVal searchstring As String) As Integer
        Dim i As Integer = 0
        For Each dbobject As DB_Columns In objectlist
            Dim prop As System.Reflection.PropertyInfo = dbobject.[GetType]().GetProperty(groupedby)

            If prop IsNot Nothing Then
                Dim value As Object = prop.GetValue(dbobject, Nothing)

                If value IsNot Nothing Then
                    If value.ToString() = columnvalue Then
                        If dbobject.Task_ID = searchstring Then
                            i += 1
                        End If

                    End If
                End If
            End If
        Next
        Return i
    End Function

    ''' <summary>
    ''' Counts rows whose Tech_Assigned equals propertyName. Option 1 counts those with Status "5"
    ''' or "6", option 2 counts all others, and any other option returns 0.
    ''' </summary>
    Public Shared Function getDBaseCallStatusObject(ByVal columnvalue As String, ByVal objectlist As List(Of DB_Columns), ByVal propertyName As String, ByVal optionn As Integer) As Integer
        Dim i As Integer = 0
        If optionn = 1 Then

            For Each dbobject As DB_Columns In objectlist
                If dbobject.Tech_Assigned = propertyName Then
                    If dbobject.Status = "5" Or dbobject.Status = "6" Then
                        i += 1
                    End If
                End If
            Next
        ElseIf optionn = 2 Then

            For Each dbobject As DB_Columns In objectlist
                If dbobject.Tech_Assigned = propertyName Then
                    If dbobject.Status <> "5" And dbobject.Status <> "6" Then
                        i += 1
                    End If
                End If
            Next
        End If


        Return i
    End Function

    ''' <summary>
    ''' Counts rows whose named property equals columnValue and whose Task, with surrounding spaces
    ''' trimmed, equals searchString.
    ''' </summary>
    Public Shared Function getDBaseCallTaskIDObject(ByVal dbObject As List(Of DB_Columns), ByVal columnName As String, ByVal columnValue As String, ByVal searchString As String) As Integer
        Dim i As Integer = 0
        For Each Task As DB_Columns In dbObject
            If GetPropertyValue(Task, columnName) = columnValue Then
                If Task.Task.Trim() = searchString Then
                    i += 1
                End If

            End If
        Next
        Return i
    End Function

    ''' <summary>
    ''' Lists each non-empty Tech_Assigned once, in first-seen order.
    ''' </summary>
    Public Shared Function GetTechs(ByVal tasks As List(Of DB_Columns)) As List(Of String)
        Dim techs As New List(Of String)()
        For Each Task As DB_Columns In tasks
            If Not String.IsNullOrEmpty(Task.Tech_Assigned) Then
                If Not techs.Contains(Task.Tech_Assigned) Then
                    techs.Add(Task.Tech_Assigned)
                End If

            End If
        Next
        Return techs
    End Function

End Class

''' <summary>The call outcome the designer's Status columns count (getDBaseCallStatusObject's optionn).</summary>
Public Enum Call_Status As Integer
    Canceled = 1
    Complete = 2
End Enum
End Namespace
