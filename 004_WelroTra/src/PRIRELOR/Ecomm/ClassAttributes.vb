' Defines an attribute that tags a target with one integer order value, set by its constructor and
' kept in a settable property.
Imports Newtonsoft.Json
Imports System.Reflection
Imports System.Web

Namespace PRIRELOR.Ecomm
Module ClassAttributes
    Public Class OrderAttribute
        Inherits Attribute

        Public Property Order As Integer

        Public Sub New(order As Integer)
            Me.Order = order
        End Sub
    End Class
End Module
End Namespace
