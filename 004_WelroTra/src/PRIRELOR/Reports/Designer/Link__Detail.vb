' Pairs a source and a target field under a new Guid and builds a display title from both fields'
' titles.
Imports System

Namespace PRIRELOR.Reports.Designer
    Public Class Link__Detail

        Public ExampleDefault As String = ""
        Public ID As Guid = Guid.NewGuid()
        Public Source_Field As Field__Detail
        Public Target_Field As Field__Detail

        Friend Function getTitle() As String
            ' Titles "A" and "B" give "A = B"; either field being Nothing raises
            ' NullReferenceException.
            Return Source_Field.Field_Title + " = " + Target_Field.Field_Title
        End Function

    End Class
End Namespace
