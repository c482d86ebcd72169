' Builds the report designer's field catalogue from a JSON array of field descriptions.
' Setup_Fields must be called first: it replaces Field_List and rebuilds Source_List, which groups
' the fields by their DB_Source. The other members only read these lists. They return fields or
' new Column__Detail wrappers filtered by source, title, name or data type.
Imports Newtonsoft.Json

Namespace PRIRELOR.Reports.Designer
    Public Class Field__Mgr
        Friend Field_List As New List(Of Field__Detail)
        Friend Source_List As New List(Of Source__Detail)
        Friend Sub Setup_Fields(results As String)
            ' Field_List is replaced, not merged, so fields from an earlier call are dropped.
            Field_List = JsonConvert.DeserializeObject(Of List(Of Field__Detail))(results)
            ' Sorting before grouping makes each source's Fields list come out in title order as
            ' well.
            Field_List.Sort(Function(x, y) x.Field_Title.CompareTo(y.Field_Title))

            Source_List.Clear()
            Dim item As Source__Detail
            For Each field_item In Field_List
                ' A source is created when its first field appears, so every Source__Detail holds
                ' at least one field.
                item = getSource(field_item.DB_Source)
                If IsNothing(item) Then
                    item = New Source__Detail()
                    item.Title = field_item.DB_Source
                    Source_List.Add(item)
                End If
                item.Fields.Add(field_item)
            Next

            ' The sources themselves are ordered only after all fields have been grouped.
            Source_List.Sort(Function(x, y) x.Title.CompareTo(y.Title))
        End Sub

        Friend Function getSource(title As String) As Source__Detail
            For Each item In Source_List
                If item.Title = title Then
                    Return item
                End If
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Builds one new Column__Detail per field whose DB_Source is in selectedSources. The
        ''' columns follow the title-sorted order of Field_List.
        ''' </summary>
        Friend Function getDBSource(selectedSources As List(Of String)) As List(Of Column__Detail)
            Dim columns As New List(Of Column__Detail)
            Dim item As Column__Detail
            For Each field_item In Field_List
                If selectedSources.Contains(field_item.DB_Source) Then
                    item = New Column__Detail()
                    item.Field = field_item
                    columns.Add(item)
                End If
            Next
            Return columns
        End Function

        ''' <summary>
        ''' The order here follows the order of selectedSources. With sources B then A, all titles
        ''' from B come before those from A. The string overload below instead follows the overall
        ''' title order of Field_List.
        ''' </summary>
        Friend Function getTitles(selectedSources As List(Of Source__Detail)) As List(Of String)
            Dim titles As New List(Of String)
            For Each source_item In selectedSources
                For Each field_item In source_item.Fields
                    titles.Add(field_item.Field_Title)
                Next
            Next
            Return titles
        End Function
        Friend Function getTitles(selectedSources As List(Of String)) As List(Of String)
            Dim titles As New List(Of String)
            For Each field_item In Field_List
                If selectedSources.Contains(field_item.DB_Source) Then
                    titles.Add(field_item.Field_Title)
                End If
            Next
            Return titles
        End Function

        ''' <summary>
        ''' Returns a new Column__Detail for the first field whose title matches, so two calls never
        ''' share an instance.
        ''' </summary>
        Friend Function getdesignrowbyTitle(groupedBy As String) As Column__Detail
            For Each item In Field_List
                If groupedBy = item.Field_Title Then
                    Dim row As Column__Detail = New Column__Detail()
                    row.Field = item
                    Return row
                End If
            Next
            Return Nothing
        End Function

        Function getDateTimes() As List(Of Field__Detail)
            Dim output As New List(Of Field__Detail)
            Dim row As Field__Detail
            For Each row In Field_List
                ' The match is case-sensitive and exact. "date" is accepted, but "DATETIME" or
                ' "datetime2" is not.
                If (row.Data_Type = "DateTime" Or row.Data_Type = "datetime" Or row.Data_Type = "date") Then
                    output.Add(row)
                End If
            Next
            Return output
        End Function

        Function getCharAndVarchar() As List(Of Field__Detail)
            Dim output As New List(Of Field__Detail)
            Dim row As Field__Detail
            For Each row In Field_List
                If (row.Data_Type = "char" Or row.Data_Type = "varchar") Then
                    output.Add(row)
                End If
            Next
            Return output
        End Function

        Function getIntegers() As List(Of Field__Detail)
            Dim output As New List(Of Field__Detail)
            Dim row As Field__Detail
            For Each row In Field_List
                ' Besides the integer types, this list also accepts float, real, smallmoney and
                ' bit. Types not named here, such as decimal or money, are left out.
                If (row.Data_Type = "tinyint" Or row.Data_Type = "bigint" Or row.Data_Type = "smallint" Or row.Data_Type = "int" Or row.Data_Type = "float" Or row.Data_Type = "real" Or row.Data_Type = "smallmoney" Or row.Data_Type = "bit") Then
                    output.Add(row)
                End If
            Next
            Return output
        End Function

        ''' <summary>
        ''' The field name is matched only within the named source. The result is Nothing when the
        ''' source or the field is missing.
        ''' </summary>
        Friend Function getField(DB_Source As String, Field_Name As String) As Field__Detail
            Dim DB_Source_item As Source__Detail = getSource(DB_Source)
            If IsNothing(DB_Source_item) Then Return Nothing
            For Each item In DB_Source_item.Fields
                If item.Field_Name = Field_Name Then
                    Return item
                End If
            Next
            Return Nothing
        End Function

    End Class
End Namespace
