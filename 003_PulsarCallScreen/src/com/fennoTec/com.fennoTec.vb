' Carries the outcome of asynchronous web service calls to whoever handles their completion
' events. Each class stores the raw array of values from a finished call, along with any error,
' the cancellation flag and the caller's user state. Its typed properties each read one slot of
' that array. Each property first calls RaiseExceptionIfNecessary, so a failed or cancelled call
' throws on first read instead of handing back a stale slot. Login results expose three slots;
' every other class exposes one slot, as a String, Long or Boolean.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.fennoTec
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these members. DesignerCategory("code")
    ''' opens the class in code view rather than a designer surface.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Franminder__Login__SecureCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds slot values by position: index 0 is the call's return value, and indexes 1 and 2
        ''' hold the extra login outputs.
        ''' </summary>
        Private results() As [Object]
        
        ''' <summary>
        ''' Friend limits construction to this assembly. The array reference is kept as passed, so
        ''' later changes to that array show through these properties.
        ''' </summary>
        Friend Sub New(ByVal results() As [Object], ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As [Object])
            ' The base class keeps the exception, the cancelled flag and the user state, and those
            ' drive RaiseExceptionIfNecessary.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws if the base holds an error or the call was cancelled, so a handler must
                ' read Error or Cancelled first to avoid an exception here.
                Me.RaiseExceptionIfNecessary
                ' CType of a slot that holds Nothing yields Nothing for String, so an empty reply
                ' reads as Nothing rather than failing.
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        Public ReadOnly Property sCodes() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Requires the results array to have at least two elements; a shorter array throws
                ' IndexOutOfRangeException after the error check passes.
                Return CType(Me.results(1),String)
            End Get
        End Property
        
        Public ReadOnly Property sPerInfo() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Requires a third element. For example, a reply array of length 3 fills Result,
                ' sCodes and sPerInfo from indexes 0, 1 and 2.
                Return CType(Me.results(2),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Matches the preceding login class slot for slot, so code reading one can read the other by
    ''' the same indexes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Franminder__Login__Secure_NewCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As [Object]
        
        Friend Sub New(ByVal results() As [Object], ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As [Object])
            MyBase.New(exception, cancelled, userState)
            ' Stores the reference without validating its length; an array too short for the
            ' properties only fails when a property is read.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        Public ReadOnly Property sCodes() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),String)
            End Get
        End Property
        
        Public ReadOnly Property sPerInfo() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Exposes only index 0, so any further elements in the array are ignored.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Franminder__Projects__LoadCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As [Object]
        
        Friend Sub New(ByVal results() As [Object], ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As [Object])
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reading this after a cancelled call throws rather than returning Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Franminder__Projects__Load__SingleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As [Object]
        
        ''' <summary>
        ''' The exception and the cancelled flag go to the base class, and the array stays private
        ''' to this class.
        ''' </summary>
        Friend Sub New(ByVal results() As [Object], ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As [Object])
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Reads index 0 only after the error check, so a failed call never reaches the
                ' cast.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Franminder__Projects__Check_ProgressCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As [Object]
        
        Friend Sub New(ByVal results() As [Object], ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As [Object])
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' With Option Strict Off, CType on an Object still performs a checked runtime
                ' conversion, so a slot holding a non-string that cannot convert throws
                ' InvalidCastException.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Franminder__Load__Personnel__GetHeaders_SecureCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As [Object]
        
        Friend Sub New(ByVal results() As [Object], ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As [Object])
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' The same single-slot pattern applies here: check for an error or cancellation,
                ' then cast index 0.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The return value is a Long rather than a String, so the property below converts index 0 to a
    ''' value type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Complaints__InsertCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As [Object]
        
        Friend Sub New(ByVal results() As [Object], ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As [Object])
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Long
            Get
                Me.RaiseExceptionIfNecessary
                ' CType goes through Visual Basic's runtime conversion, so a boxed Integer such as
                ' 42 becomes 42L instead of failing as DirectCast would. A slot holding Nothing
                ' converts to 0.
                Return CType(Me.results(0),Long)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class This_VersionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As [Object]
        
        Friend Sub New(ByVal results() As [Object], ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As [Object])
            MyBase.New(exception, cancelled, userState)
            ' The same constructor shape as the other classes: the three state values go to the
            ' base and the array is kept here.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' A null reply comes back as Nothing, so callers need a null check before using
                ' the string.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SOP__InsertCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As [Object]
        
        Friend Sub New(ByVal results() As [Object], ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As [Object])
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Long
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing slot reads as 0, which cannot be told apart from a real zero returned
                ' by the service.
                Return CType(Me.results(0),Long)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The single Boolean slot holds the service's return value for this call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SOP__UpdateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As [Object]
        
        Friend Sub New(ByVal results() As [Object], ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As [Object])
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing slot converts to False, and a boxed String such as "True" converts to
                ' True through the runtime conversion.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
End Namespace
