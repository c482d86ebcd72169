' Converts an object to and from a flat list of values, one per public field carrying
' OrderAttribute, in Order sequence. Compile__Object_To_List joins string lists with "|". The
' reverse direction creates an instance of the given type and converts each value back according
' to the field's type.
Imports System.Reflection

Namespace PRIRELOR.Ecomm
Module ObjectExtensions
    <Runtime.CompilerServices.Extension>
    Public Function Decompiler__List_of_Objects(ByRef objs As List(Of Object), sTYPE As Type) As Object
        ' Lists with fewer than two values return Nothing rather than an object.
        If objs.Count < 2 Then Return Nothing

        Dim D As Object = Activator.CreateInstance(sTYPE)
        Dim fields As FieldInfo() = Reorder_Fields(sTYPE.GetFields())
        Dim c As Integer = 0
        For Each field In fields
            Dim FT As Type = field.FieldType
            If FT = GetType(Integer) Then
                ' An empty string leaves the integer field at its default of 0.
                If Not objs(c) = "" Then
                    field.SetValue(D, CInt(objs(c)))
                End If
            ElseIf FT = GetType(Decimal) Then
                If String.IsNullOrWhiteSpace(objs(c)) Then
                    field.SetValue(D, 0D)
                Else
                    field.SetValue(D, CDec(objs(c)))
                End If
            ElseIf FT = GetType(Long) Then
                field.SetValue(D, Convert.ToInt64(objs(c)))
            ElseIf FT = GetType(Boolean) Then
                field.SetValue(D, sBool(objs(c)))
            ElseIf FT = GetType(System.Guid) Then
                field.SetValue(D, New System.Guid(objs(c).ToString()))
            ElseIf FT = GetType(List(Of String)) Then
                Dim sList As New List(Of String)
                Dim sString As String = objs(c).ToString()
                ' "a|b" splits into two items; a blank value gives an empty list.
                If Not String.IsNullOrWhiteSpace(objs(c)) Then sList = sString.Split("|"c).ToList
                field.SetValue(D, sList)
            Else
                field.SetValue(D, objs(c))
            End If

            c += 1
            ' Stops once the values run out: three values for five fields leave the last two at
            ' their defaults.
            If c > objs.Count - 1 Then Exit For
        Next
        Return D
    End Function

    <Runtime.CompilerServices.Extension>
    Public Function Compile__Object_To_List(obj As Object) As List(Of Object)
        If obj Is Nothing Then Return Nothing
        Dim L As New List(Of Object)

        Dim fields As FieldInfo() = Reorder_Fields(obj.GetType().GetFields())
        For Each field In fields
            Dim val = field.GetValue(obj)
            If TypeOf val Is List(Of String) Then
                L.Add(String.Join("|", CType(val, List(Of String))))
            Else
                L.Add(val)
            End If
        Next
        Return L
    End Function
End Module
End Namespace
