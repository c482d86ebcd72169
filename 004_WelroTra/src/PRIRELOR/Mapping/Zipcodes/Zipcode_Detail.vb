' Data classes for a zipcode and its list of shapes, each shape carrying a type name and nested
' decimal coordinate lists.
Imports System.Web.Script.Serialization
Imports Newtonsoft.Json

Namespace PRIRELOR.Mapping.Zipcodes
Public Class Geometry
    Public Property type() As String
    Public Property coordinates() As List(Of List(Of Decimal()))
End Class

Public Class Zipcode__Detail
    Public zipcode As String

    Public polies As New List(Of Geometry)
End Class
End Namespace
