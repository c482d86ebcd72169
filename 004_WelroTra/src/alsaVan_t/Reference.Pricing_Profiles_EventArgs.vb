' Three completion argument types for asynchronous pricing-profile calls (load titles, load data
' and update). Each exposes two values from the results array the caller supplies: Result from
' element 0 and sErr from element 1. Both properties rethrow a recorded error, or raise on
' cancellation, before reading, so neither property can be read after a failed call. The two load
' calls return a String Result, and the update returns an Integer.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alsaVan_t

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class times__PricingProfiles__Load_TitlesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 feeds Result and element 1 feeds sErr, so the array needs at least two entries
        ''' before sErr can be read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        ''' <summary>
        ''' Reads the second slot independently of Result; reading both runs the error and cancel
        ''' check twice, with the same outcome each time because neither read changes any state.
        ''' </summary>
        Public ReadOnly Property sErr() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class times__PricingProfiles__Load_DataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing element comes back as Nothing rather than raising.
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        Public ReadOnly Property sErr() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class times__PricingProfiles__UpdateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' CType maps a Nothing element to 0; a value that cannot become a number, such as
                ' a non-numeric string, throws an InvalidCastException.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        Public ReadOnly Property sErr() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Read after Result or on its own; either way the check above runs first, so a
                ' failed call never reaches element 1.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
End Namespace
