' Each class carries the outcome of one asynchronous web-service call to its completion handler,
' pairing the call's raw return values with the error, cancellation flag and caller token kept by
' AsyncCompletedEventArgs. Every class follows the same path: its constructor stores the whole
' Object array, and its Result property first lets the base class throw if the call failed or was
' cancelled, then converts element 0 of that array to a single typed value. The classes differ
' only in that target type, which is Byte(), Boolean, String or Long. Nothing here starts a call
' or raises an event; code in the same assembly has to build these objects and hand them to
' handlers.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.torbeRia

    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these members instead of into them, and
    ''' DesignerCategory("code") tells design-time tools to open the class as plain code; every
    ''' class in this file carries the same three attributes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Load__MapCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw return values of the call in the order received; this class reads only element 0,
        ''' and the array is set once in the constructor and never replaced afterwards.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can build one; the caller passes the reply values
        ''' together with the failure, the cancel flag and the token it supplied when it began the
        ''' call.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base constructor keeps these three values and exposes them as Error, Cancelled
            ' and UserState, which Result relies on; VB requires this call before any other
            ' statement.
            MyBase.New(exception, cancelled, userState)
            ' Arrays are reference types, so this keeps the caller's own array rather than a copy;
            ' if the caller changes element 0 later, Result reflects that change.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Byte()
            Get
                ' If Error is set, this throws a TargetInvocationException with Error as its
                ' InnerException; otherwise, if Cancelled is True, it throws
                ' InvalidOperationException, so element 0 is never read for a failed or cancelled
                ' call, when the array may be Nothing.
                Me.RaiseExceptionIfNecessary
                ' Byte() is a reference type, so a Nothing element comes back as Nothing, and an
                ' element of any other type throws InvalidCastException; an empty array fails here
                ' with IndexOutOfRangeException.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Save__MapCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same single-slot use as the Byte() variant above: element 0 is the only value this class
        ''' reads.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The exception argument decides whether Result throws; a handler that checks e.Error
        ''' first can avoid that throw entirely.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Reading Result repeats the error check every time; nothing is cached, so each
                ' read re-evaluates Error and Cancelled.
                Me.RaiseExceptionIfNecessary
                ' Converting an Object to Boolean uses VB runtime conversion, under which Nothing
                ' becomes False, so a missing value and a genuine False reply look alike to the
                ' handler.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Load__Location_ListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the call's reply; element 0 is expected to be a String here.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' userState is passed straight through, so a handler that has several calls of this kind
        ''' in flight can tell which call finished by comparing e.UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' The check runs before any array access, so a failed call surfaces as
                ' TargetInvocationException rather than a NullReferenceException from a Nothing
                ' array.
                Me.RaiseExceptionIfNecessary
                ' A Nothing element yields Nothing, not an empty string, so a handler has to check
                ' for Nothing before calling string methods on Result.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Load__Locations__GetData_SecureCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Stored unchanged; this class does not inspect or validate what element 0 holds until
        ''' Result is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Cancelled True makes Result throw even when results holds a usable value, because the
        ''' base check comes before the array read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Error takes precedence over Cancelled: when both are set, the thrown exception
                ' is the TargetInvocationException.
                Me.RaiseExceptionIfNecessary
                ' A String element is returned as-is; only element 0 is read, and any further
                ' elements are ignored.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Load__Locations__GetDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same layout as the _Secure variant above; only the class name differs.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Takes the same four arguments in the same order as every other constructor in this file,
        ''' so one shared builder can create any of these classes.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Catching InvalidOperationException here tells a cancelled call apart from a
                ' failed one, which arrives as TargetInvocationException.
                Me.RaiseExceptionIfNecessary
                ' A null results array is reached only when neither Error nor Cancelled is set; in
                ' that case this line throws NullReferenceException.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Location__Update__Mapped_ZonesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to hold a Boolean reply for this call.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The Boolean outcome arrives through results; the exception and cancelled arguments
        ''' describe only the transport of the call, not the reply's meaning.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' The guard comes first, so a False reply from element 0 is only ever seen for a
                ' call that completed without an error or a cancel.
                Me.RaiseExceptionIfNecessary
                ' A boxed Boolean unboxes directly; Nothing becomes False under VB conversion, and
                ' an element of an unrelated type raises InvalidCastException.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Location__Load__Mapped_ZonesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply slot for the load counterpart of the update class above; its reply is text, not a
        ''' Boolean.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' No argument is checked here; a Nothing results array is accepted and only fails when
        ''' Result is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' A handler can read e.Error or e.Cancelled without triggering this throw; only
                ' reading Result raises it.
                Me.RaiseExceptionIfNecessary
                ' Result is typed String, so callers receive whatever text element 0 holds, with
                ' Nothing passed through unchanged.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Load__Accounts__DisabledCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 holds this call's text reply.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The same base state, Error, Cancelled and UserState, is available here as on every other
        ''' class in this file.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' If the call failed, the thrown exception's InnerException carries the original
                ' error passed to the constructor.
                Me.RaiseExceptionIfNecessary
                ' Reads index 0 only; an empty array reached here throws IndexOutOfRangeException.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Load__ServicesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' One reply value is read from this array, at index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor does no conversion; typing is deferred until Result is read, so a
        ''' wrong-typed element goes unnoticed until then.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' The guard keeps Result from exposing data from an aborted call.
                Me.RaiseExceptionIfNecessary
                ' Returns String or Nothing; no trimming or other processing is done on the text.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Load__Live_BB__GetDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply slot read only through Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' results, exception and cancelled together record the call's outcome; this class never
        ''' changes them after construction.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Reading Result inside a handler without first checking e.Error moves any call
                ' failure into the handler as an exception.
                Me.RaiseExceptionIfNecessary
                ' The conversion is re-run on each read, so two reads of Result return the same
                ' element, converted again each time.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Sub_Areas__GetHeadersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Paired with the GetData class that follows; both expose text replies.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Construction cannot fail on bad data, since nothing is inspected until Result runs.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' The base class holds the exception; this check is the only place it is rethrown.
                Me.RaiseExceptionIfNecessary
                ' Text reply from element 0, or Nothing when that slot is empty.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Sub_Areas__GetDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the reply for the data counterpart of the headers call above.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Identical in shape to the headers class; either can be built from the same argument
        ''' list.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws before the cast, so a cancelled data call never yields a partial string.
                Me.RaiseExceptionIfNecessary
                ' Only the first element matters; any further entries in results are ignored.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Load__Stored__PersonnelCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 holds the text reply for this call.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' userState is returned unchanged through UserState, with no meaning attached to it by
        ''' this class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' When Cancelled is True the exception is InvalidOperationException, with no inner
                ' exception from the call.
                Me.RaiseExceptionIfNecessary
                ' Returns the element converted to String; an element that is already a String
                ' comes back unchanged.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Load__Personnel__GetHeaders_SecureCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for the _Secure headers variant.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Takes the same arguments as the non-secure and _New variants around it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' On a failed call, Error from the base class still holds the original exception
                ' after this throw.
                Me.RaiseExceptionIfNecessary
                ' A Nothing element reads as Nothing, which handlers must distinguish from an
                ' empty string.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Load__Personnel__GetHeaders_NewCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for the _New headers variant.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Construction order matters only in that the base state is set before the array is
        ''' stored; neither is read here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Each read of Result repeats this check, so the same exception is thrown again on
                ' every attempt for a failed call.
                Me.RaiseExceptionIfNecessary
                ' Index 0 is hard-coded; a reply with no elements throws IndexOutOfRangeException
                ' here.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Personnel__GetData_SecureCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to be the text reply for this call.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' exception is kept exactly as received, and Result throws it wrapped rather than
        ''' directly.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' The guard runs even when results is populated, so a caller cannot read data from
                ' a call marked as failed.
                Me.RaiseExceptionIfNecessary
                ' Text in, text out: a String element is returned as-is.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Personnel__GetDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for the non-secure GetData call.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The four parameters map one-to-one onto the base state and this array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Checking e.Cancelled first lets a handler skip this throw for calls that were
                ' cancelled on purpose.
                Me.RaiseExceptionIfNecessary
                ' Returns the first element as String, or Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Accounts__GetHeaders_SecureCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array; only element 0 is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array reference without checking its length or contents.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' A failed call surfaces here as TargetInvocationException, never as a cast error.
                Me.RaiseExceptionIfNecessary
                ' A non-string element goes through VB's Object-to-String conversion, and one that
                ' has no such conversion throws InvalidCastException.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Accounts__GetHeadersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same layout as the _Secure headers class above.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Both header classes take identical arguments; only the class name tells the handler
        ''' which call finished.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Error is checked first and Cancelled second, matching every other Result getter
                ' here.
                Me.RaiseExceptionIfNecessary
                ' Nothing in element 0 reaches the caller as Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Accounts__GetData_SecureCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for the secure data call.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Results are accepted as received; any validation of the text is left to the handler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' A handler reading Result has to be ready for either exception type, depending on
                ' failure versus cancel.
                Me.RaiseExceptionIfNecessary
                ' The String conversion adds no parsing; the handler receives the raw reply text.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Accounts__GetDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for the plain data call.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Mirrors the secure variant's constructor exactly.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' The check uses only base state, so it behaves the same whatever the array holds.
                Me.RaiseExceptionIfNecessary
                ' Reads element 0 and converts it to String.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Accounts__GetData_v2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for the _v2 call, which also returns text.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Takes the same argument shape as the other data classes, so the _v2 call reports its
        ''' outcome in the same way.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' The same guard as the other Result getters, applied before the array access.
                Me.RaiseExceptionIfNecessary
                ' The _v2 reply is typed String, like the others in this family.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Accounts_Payable__GetDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Text reply for the payable data call.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stored as given; the three calls that follow, insert, update and delete, use the same
        ''' constructor shape with different result types.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' The guard means a payable data read is never exposed after a failed call.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 as String, or Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Accounts_Payable__InsertCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to hold a numeric reply that converts to Long.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The numeric reply arrives boxed in results and is only unboxed when Result is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Long
            Get
                ' The check runs before conversion, so a failed insert never reports a number.
                Me.RaiseExceptionIfNecessary
                ' Nothing converts to 0 under VB rules, so a reply of 0 cannot be told apart from
                ' a missing value; a numeric element of another type is widened or narrowed by VB
                ' conversion and can throw OverflowException if out of range.
                Return CType(Me.results(0),Long)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Accounts_Payable__UpdateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Boolean reply slot for the update call.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The same four-argument constructor as the insert and delete classes.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' A cancelled update throws InvalidOperationException here even if a reply
                ' arrived.
                Me.RaiseExceptionIfNecessary
                ' Nothing reads as False, the same as an explicit False reply.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Accounts_Payable__DeleteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Boolean reply slot for the delete call.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the outcome unchanged for Result to read later.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' A failed delete surfaces only here, as TargetInvocationException, when Result is
                ' read.
                Me.RaiseExceptionIfNecessary
                ' A boxed True unboxes to True; anything missing becomes False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Load__Makes__GetDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Text reply slot for the last call in this file.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Follows the same construction contract as every class above.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' The guard runs on each read, so repeated reads after a failure keep throwing.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 as String, or Nothing when that slot is empty.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
End Namespace
