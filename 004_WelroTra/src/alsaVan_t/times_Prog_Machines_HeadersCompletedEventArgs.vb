Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alsaVan_t

    ''' <summary>
    ''' Holds the text returned by a background times_Prog_Machines_Headers call. Result throws
    ''' unless the call finished without error or cancellation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class times_Prog_Machines_HeadersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Filled by the background call; Result reads only element 0, as the returned text.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in the same assembly creates these; exception, cancelled and
        ''' userState go to the base class, whose state Result checks.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Must run before the read, so an error or cancellation surfaces instead of stale
                ' data.
                Me.RaiseExceptionIfNecessary
                ' CType converts element 0 to String.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
End Namespace
