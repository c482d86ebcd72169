' Defines one completion-argument class per asynchronous web-service operation. Each wraps the
' object array returned by that call, together with the error, cancellation flag and caller token
' that go to the AsyncCompletedEventArgs base. Each class stores the array unchanged and exposes a
' single typed Result. Reading Result first lets the base class throw if the call failed or was
' cancelled, then converts element 0 to String, Long or Boolean, depending on the operation. The
' order of use is: build once with the outcome, then a handler checks Error or Cancelled, or reads
' Result, which rethrows on failure.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace torbeRia_b
    
    ''' <summary>
    ''' GeneratedCodeAttribute tags the class as tool-produced, and DebuggerStepThrough makes the
    ''' debugger step over its members. DesignerCategory("code") opens the file in the code view
    ''' rather than a component designer. The same three attributes and the same field, constructor
    ''' and Result layout repeat on every class below; only the Result type differs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Accounts__GetData_v2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the raw return values of the call as handed in. Only index 0 is ever read, so any
        ''' further elements are carried but never exposed by this class.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend limits construction to code in this assembly, so outside callers only receive
        ''' finished instances. Exception, cancelled and userState go straight to the base class,
        ''' which exposes them as Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base must record the outcome before anything else, because
            ' RaiseExceptionIfNecessary in Result reads exactly what is stored here.
            MyBase.New(exception, cancelled, userState)
            ' Arrays are reference types, so this keeps the caller's array itself; a later write
            ' into that array would show up through Result.
            Me.results = results
        End Sub
        
        '''<summary>
        '''Remarks/Comments
        '''</summary>
        Public ReadOnly Property Result() As String
            Get
                ' RaiseExceptionIfNecessary throws a TargetInvocationException wrapping Error when
                ' an error was recorded, or an InvalidOperationException when the call was
                ' cancelled. A failed call therefore surfaces here instead of returning a stale or
                ' missing value.
                Me.RaiseExceptionIfNecessary
                ' Option Strict Off lets CType convert the boxed element at run time. A Nothing
                ' element yields Nothing, and a zero-length array throws IndexOutOfRangeException
                ' here.
                Return CType(Me.results(0),String)
            End Get
        End Property
        
    End Class
    
    '''<summary>
    '''Remarks/Comments
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Accounts_Payable__GetDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same single-slot layout as the class above; element 0 is the only value this class reads
        ''' from it.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Receives the full outcome in one call; nothing on this object can change it afterwards,
        ''' since the field has no other writer.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Remarks/Comments
        '''</summary>
        Public ReadOnly Property Result() As String
            Get
                ' Any handler that reads Result without first checking Error will see the call's
                ' exception rethrown at this point.
                Me.RaiseExceptionIfNecessary
                ' A boxed String is returned as is; a boxed number such as 12 would be turned into
                ' the text "12" by the run-time conversion.
                Return CType(Me.results(0),String)
            End Get
        End Property
        
    End Class
    
    '''<summary>
    '''Remarks/Comments
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Accounts_Payable__InsertCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to hold a whole number, since Result converts it to Long.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' As with the other classes, the constructor only stores state; it does no conversion, so
        ''' a bad value fails later, in Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Remarks/Comments
        '''</summary>
        Public ReadOnly Property Result() As Long
            Get
                ' The check must come before the cast: on a failed call the array may not hold a
                ' usable number, and the wrapped exception is more telling than a cast error.
                Me.RaiseExceptionIfNecessary
                ' CType(Nothing, Long) gives 0, so a missing value cannot be told apart from a
                ' real 0. A boxed Integer 42 widens to 42L, a String "17" converts to 17, and text
                ' such as "abc" throws InvalidCastException.
                Return CType(Me.results(0),Long)
            End Get
        End Property
        
    End Class
    
    '''<summary>
    '''Remarks/Comments
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Accounts_Payable__UpdateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to be a Boolean flag, which Result returns.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' UserState passed here lets the handler match this completion to the call that started it
        ''' when several run at once.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Remarks/Comments
        '''</summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Cancellation is reported through the InvalidOperationException raised here, not
                ' through a False result.
                Me.RaiseExceptionIfNecessary
                ' CType(Nothing, Boolean) gives False, the same as an explicit False from the
                ' call. The run-time conversion also maps a nonzero number to True and the text
                ' "True" to True.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
    End Class
    
    '''<summary>
    '''Remarks/Comments
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Accounts_Payable__DeleteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Stores the Boolean-bearing return array as handed in; this class reads it only through
        ''' Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' No validation of the array's length or contents happens here; the first access in Result
        ''' is where a short or empty array fails.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Remarks/Comments
        '''</summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws before touching the array, so Error and Cancelled take priority over
                ' whatever the array holds.
                Me.RaiseExceptionIfNecessary
                ' The outcome is a Boolean here as well, so a Nothing element reads as False, just
                ' like an explicit False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
    End Class
    
    '''<summary>
    '''Remarks/Comments
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Load__Makes__GetDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The return array for this operation carries its payload as text in element 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built once per completed call; the instance is read-only from the outside, as only
        ''' Result exposes the stored array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Remarks/Comments
        '''</summary>
        Public ReadOnly Property Result() As String
            Get
                ' Reading Result on a successful, uncancelled call does not throw here, and
                ' control moves straight to the conversion.
                Me.RaiseExceptionIfNecessary
                ' Returns the element as String. Any parsing of that text is left to the handler.
                Return CType(Me.results(0),String)
            End Get
        End Property
        
    End Class
    
    '''<summary>
    '''Remarks/Comments
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Load__Models__GetDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds this operation's return array; the String payload sits at index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Error and Cancelled come from the base class only; this constructor adds nothing beyond
        ''' keeping the array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Remarks/Comments
        '''</summary>
        Public ReadOnly Property Result() As String
            Get
                ' Handlers can avoid the exception by testing Error and Cancelled before reading
                ' Result.
                Me.RaiseExceptionIfNecessary
                ' A Nothing element reaches the handler as a Nothing string rather than an empty
                ' one, so callers that concatenate or measure it should allow for that.
                Return CType(Me.results(0),String)
            End Get
        End Property
        
    End Class
    
    '''<summary>
    '''Remarks/Comments
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Load__SVP__GetHeadersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same one-element contract: only results(0) is used, as a String.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The argument order (results, exception, cancelled, userState) is identical across every
        ''' class in this file.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Remarks/Comments
        '''</summary>
        Public ReadOnly Property Result() As String
            Get
                ' This is the only gate between a failed call and its result value.
                Me.RaiseExceptionIfNecessary
                ' Returns the first element converted to String. A boxed Boolean True, for
                ' example, would come back as "True".
                Return CType(Me.results(0),String)
            End Get
        End Property
        
    End Class
    
    '''<summary>
    '''Remarks/Comments
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Load__SVP__GetDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Array of raw return values; this class exposes its first slot as text.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The caller of this constructor decides all four values; nothing is defaulted here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Remarks/Comments
        '''</summary>
        Public ReadOnly Property Result() As String
            Get
                ' On error, the exception thrown here wraps the original one, which remains
                ' reachable through InnerException.
                Me.RaiseExceptionIfNecessary
                ' Converts index 0 to String with run-time conversion allowed by Option Strict
                ' Off.
                Return CType(Me.results(0),String)
            End Get
        End Property
        
    End Class
    
    '''<summary>
    '''Remarks/Comments
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Load__Access_Profiles__GetData_2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Stores the operation's return values for the typed Result below.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Instances carry the caller's userState unchanged, via the base class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Remarks/Comments
        '''</summary>
        Public ReadOnly Property Result() As String
            Get
                ' Result can be read any number of times; each read repeats this check and the
                ' conversion, since nothing is cached.
                Me.RaiseExceptionIfNecessary
                ' String payload from element 0; an empty array fails here with
                ' IndexOutOfRangeException.
                Return CType(Me.results(0),String)
            End Get
        End Property
        
    End Class
    
    '''<summary>
    '''Remarks/Comments
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Load__Access_Profiles__GetDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Kept privately so that the only public route to the value goes through the error check
        ''' in Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same construction path as its sibling class above; only the class name differs.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Remarks/Comments
        '''</summary>
        Public ReadOnly Property Result() As String
            Get
                ' Raises the recorded error or cancellation before any value is produced.
                Me.RaiseExceptionIfNecessary
                ' Returns results(0) as String; Nothing passes through as Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
        
    End Class
    
    '''<summary>
    '''Remarks/Comments
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Billable_Accounts__DeleteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 carries this operation's Boolean outcome.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the outcome without inspecting it; a failed call may pass an array that is never
        ''' read, because Result throws first.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Remarks/Comments
        '''</summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' A failed call raises here instead of yielding False, so False in Result always
                ' comes from the array, never from an error.
                Me.RaiseExceptionIfNecessary
                ' Boolean conversion of element 0, with Nothing mapping to False and numeric 0
                ' also mapping to False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
    End Class
    
    '''<summary>
    '''Remarks/Comments
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Billable_Profiles__DeleteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same Boolean-result layout as the class above.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Forwards the error and cancellation state to the base, where handlers read it as Error
        ''' and Cancelled.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Remarks/Comments
        '''</summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Guards the conversion so that cancelled calls never report a Boolean value.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 as Boolean; the text "False" or the number 0 both convert to
                ' False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
    End Class
    
    '''<summary>
    '''Remarks/Comments
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Billable_Profiles__InsertCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is read as a Long by Result, unlike the Boolean results of its neighbours.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the array for the Long conversion done in Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Remarks/Comments
        '''</summary>
        Public ReadOnly Property Result() As Long
            Get
                ' Must run before the Long conversion, or a failed call could surface as a
                ' misleading cast error or as 0.
                Me.RaiseExceptionIfNecessary
                ' Converts to Long. For example, a boxed Int32 7 gives 7L, while Nothing gives 0,
                ' so 0 is ambiguous as a returned number.
                Return CType(Me.results(0),Long)
            End Get
        End Property
        
    End Class
    
    '''<summary>
    '''Remarks/Comments
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Billable_Profiles__UpdateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Stores a return array whose first element is treated as Boolean.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Construction order is fixed: base first, then the field, as in every class here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Remarks/Comments
        '''</summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Cancelled or failed calls throw here, so handlers never see a default value for
                ' them.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 as Boolean; a Nothing element reads as False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
    End Class
    
    '''<summary>
    '''Remarks/Comments
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Billable_Profiles__LoadCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 holds this operation's text result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Instances hold the call's outcome for the lifetime of the event argument.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Remarks/Comments
        '''</summary>
        Public ReadOnly Property Result() As String
            Get
                ' Error takes effect here; a successful call proceeds to the String conversion.
                Me.RaiseExceptionIfNecessary
                ' Text payload from index 0, returned unchanged when it is already a String.
                Return CType(Me.results(0),String)
            End Get
        End Property
        
    End Class
    
    '''<summary>
    '''Remarks/Comments
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Billable_Accounts__InsertCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Unlike the Long-returning insert above, this insert's result is read as Boolean.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array for Result; the type of element 0 is not checked until Result converts
        ''' it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Remarks/Comments
        '''</summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Cancellation and errors both end here with an exception rather than a False
                ' value.
                Me.RaiseExceptionIfNecessary
                ' Boolean conversion; a Long element 1 would become True, and 0 would become
                ' False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
    End Class
    
    '''<summary>
    '''Remarks/Comments
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Billable_Accounts__UpdateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' One-slot Boolean contract, as in the other Boolean result classes.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the outcome; instances are created only inside this assembly.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Remarks/Comments
        '''</summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Reading Result is only meaningful when Error is Nothing and Cancelled is False;
                ' otherwise this line throws.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 as Boolean.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
    End Class
    
    '''<summary>
    '''Remarks/Comments
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Billable_Accounts__LoadCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the return values whose first element is text.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same four-argument construction used throughout the file.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Remarks/Comments
        '''</summary>
        Public ReadOnly Property Result() As String
            Get
                ' Rethrows the call's failure, wrapped, before any text is returned.
                Me.RaiseExceptionIfNecessary
                ' String result from element 0; an empty array throws IndexOutOfRangeException.
                Return CType(Me.results(0),String)
            End Get
        End Property
        
    End Class
    
    '''<summary>
    '''Remarks/Comments
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Billable_Location_800__LoadCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Return array for this load operation, read as text at index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Passes the outcome fields to the base and keeps the array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Remarks/Comments
        '''</summary>
        Public ReadOnly Property Result() As String
            Get
                ' The base-class check runs on every read of Result.
                Me.RaiseExceptionIfNecessary
                ' Returns the first element as String.
                Return CType(Me.results(0),String)
            End Get
        End Property
        
    End Class
    
    '''<summary>
    '''Remarks/Comments
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Change_Call__Add_NotesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is read as a Boolean flag.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the array; the Boolean conversion is deferred to Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Remarks/Comments
        '''</summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Exceptions from the call reach the handler here, wrapped in
                ' TargetInvocationException.
                Me.RaiseExceptionIfNecessary
                ' Boolean from element 0; Nothing gives False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
    End Class
    
    '''<summary>
    '''Remarks/Comments
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Change_Call__TUpdateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Another Boolean-result class with the same single-element contract.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the outcome exactly as supplied.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Remarks/Comments
        '''</summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Stops cancelled calls from returning a Boolean.
                Me.RaiseExceptionIfNecessary
                ' Converts element 0 to Boolean at run time.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
    End Class
    
    '''<summary>
    '''Remarks/Comments
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Change_Call__NotesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The String payload of this operation sits in the first slot.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Forwards the outcome fields and keeps the array reference.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Remarks/Comments
        '''</summary>
        Public ReadOnly Property Result() As String
            Get
                ' Throws for error or cancellation before the conversion runs.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 as String.
                Return CType(Me.results(0),String)
            End Get
        End Property
        
    End Class
    
    '''<summary>
    '''Remarks/Comments
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AddNew__Admin_Area__GetDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Text result held at index 0 of the stored array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built with the complete outcome; no later setters exist.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Remarks/Comments
        '''</summary>
        Public ReadOnly Property Result() As String
            Get
                ' Each read repeats this check, so a failed call throws on every access.
                Me.RaiseExceptionIfNecessary
                ' String conversion of the first element.
                Return CType(Me.results(0),String)
            End Get
        End Property
        
    End Class
    
    '''<summary>
    '''Remarks/Comments
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Update__Admin_Area__GetDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same text-result layout as the class above.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array and forwards the rest to the base.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Remarks/Comments
        '''</summary>
        Public ReadOnly Property Result() As String
            Get
                ' Protects handlers from reading a value for a failed or cancelled call.
                Me.RaiseExceptionIfNecessary
                ' Returns results(0) as String.
                Return CType(Me.results(0),String)
            End Get
        End Property
        
    End Class
    
    '''<summary>
    '''Remarks/Comments
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Delete__Admin_Area_DeleteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This delete returns text in element 0, unlike the Boolean-returning deletes earlier in
        ''' the file.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same construction path as every other class here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Remarks/Comments
        '''</summary>
        Public ReadOnly Property Result() As String
            Get
                ' Error or cancellation surfaces here as an exception.
                Me.RaiseExceptionIfNecessary
                ' Returns the first element as String, so callers must read the outcome from its
                ' text rather than from a flag.
                Return CType(Me.results(0),String)
            End Get
        End Property
        
    End Class
    
End Namespace
