' Keeps only fields carrying OrderAttribute and sorts them ascending by its Order value; fields
' without the attribute are dropped from the result.
Imports System.Reflection

Namespace PRIRELOR.Ecomm
Module FieldinfoExtensions
    <Runtime.CompilerServices.Extension>
    Public Function Reorder_Fields(fields As FieldInfo()) As FieldInfo()
        Return fields.Where(Function(s) s.GetCustomAttribute(Of ClassAttributes.OrderAttribute)() IsNot Nothing).OrderBy(Function(f) f.GetCustomAttribute(Of ClassAttributes.OrderAttribute).Order).ToArray()
    End Function
End Module
End Namespace
