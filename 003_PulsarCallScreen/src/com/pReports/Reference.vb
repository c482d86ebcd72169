Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.pReports
    
    ''' <summary>
    ''' The XmlType namespace must match the one the service uses for this type. If the string
    ''' changes, incoming elements no longer bind to this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wser.telsania.com/pulsar/actions/")>  _
    Public Class strucEvent_Log
        
        ''' <summary>
        ''' Serializable makes the private fields, not the properties, the binary serialized form.
        ''' Renaming a field breaks reading data stored under the old name. AutoNum stays 0 when its
        ''' element is absent.
        ''' </summary>
        Private autoNumField As Long
        
        ''' <summary>
        ''' A missing Call_ID element leaves 0, which cannot be told apart from a call numbered 0.
        ''' </summary>
        Private call_IDField As Long
        
        ''' <summary>
        ''' Date is a value type, so a missing DT_Stamp stays Date.MinValue and never becomes
        ''' Nothing.
        ''' </summary>
        Private dT_StampField As Date
        
        ''' <summary>
        ''' Strings stay Nothing when their element is absent, so Tech_ID, Per_ID and Msg all need a
        ''' Nothing check before use.
        ''' </summary>
        Private tech_IDField As String
        
        ''' <summary>
        ''' A missing Action element leaves 0, the same as an explicit action 0.
        ''' </summary>
        Private actionField As Integer
        
        ''' <summary>
        ''' XmlSerializer skips private fields and binds the Per_ID element through the public
        ''' property below. Renaming this field leaves XML binding unchanged, but renaming the
        ''' property stops the element from binding.
        ''' </summary>
        Private per_IDField As String
        
        ''' <summary>
        ''' Msg keeps whatever text it is given, with no length or content check. An empty string
        ''' stored here is a real value, distinct from the Nothing left by a missing element.
        ''' </summary>
        Private msgField As String
        
        ''' <summary>
        ''' Each property is a plain getter and setter over one field. XmlSerializer only fills and
        ''' writes public members that can be both read and written, so dropping a setter would drop
        ''' that element from the XML.
        ''' </summary>
        Public Property AutoNum() As Long
            Get
                ' Long holds the full 64-bit range, so a number such as 5000000000, which would
                ' overflow an Integer, is returned exactly as it was stored.
                Return Me.autoNumField
            End Get
            Set
                ' The setter checks nothing, so any Long is accepted, negatives included. A caller
                ' that needs a range must check before assigning.
                Me.autoNumField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Call_ID has the same Long type as AutoNum. An XML value outside the Long range makes
        ''' deserialization of the whole object throw instead of being cut down to fit.
        ''' </summary>
        Public Property Call_ID() As Long
            Get
                Return Me.call_IDField
            End Get
            Set
                Me.call_IDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The Date passes through both accessors untouched, so its Kind and any time-zone meaning
        ''' come only from whatever set or deserialized it.
        ''' </summary>
        Public Property DT_Stamp() As Date
            Get
                Return Me.dT_StampField
            End Get
            Set
                Me.dT_StampField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Tech_ID is text, not a number, so a value such as "007" keeps its leading zeros, unlike
        ''' the numeric Call_ID and AutoNum.
        ''' </summary>
        Public Property Tech_ID() As String
            Get
                Return Me.tech_IDField
            End Get
            Set
                ' The setter stores the String reference as given. Strings cannot be changed in
                ' place, so the stored Tech_ID stays as assigned until the setter runs again.
                Me.tech_IDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Action is an Integer, narrower than the Long fields. An XML value above 2147483647
        ''' cannot be stored and makes deserialization throw.
        ''' </summary>
        Public Property Action() As Integer
            Get
                Return Me.actionField
            End Get
            Set
                Me.actionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Per_ID can come back as Nothing, as an empty string when the element is present but
        ''' empty, or as text. Only Nothing means the element was absent.
        ''' </summary>
        Public Property Per_ID() As String
            Get
                Return Me.per_IDField
            End Get
            Set
                Me.per_IDField = value
            End Set
        End Property
        
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holds the completion data for one asynchronous report__Dispatch_Ranking call. The base class
    ''' carries Error, Cancelled and UserState, and this class adds the reply's output array,
    ''' exposing slot 0 as the String Result. Most args classes below repeat this exact shape and
    ''' differ only in name, result type or number of slots read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__Dispatch_RankingCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only the constructor assigns this field, so it holds the array given at construction for
        ''' the object's whole life. If that array is Nothing, Result throws NullReferenceException
        ''' once the failure check passes.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The array is kept by reference, not copied, so later writes to it by its creator show
        ''' through Result. Friend keeps construction inside this assembly.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' VB requires MyBase.New as the first statement, so Error, Cancelled and UserState are
            ' stored in the base class before the results array is kept.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' RaiseExceptionIfNecessary must stay ahead of the array read. It throws
                ' InvalidOperationException when the call was cancelled and a
                ' TargetInvocationException wrapping Error when it failed. Without it, a failed
                ' call's slot would be handed out as if it were a real report.
                Me.RaiseExceptionIfNecessary
                ' CType from Object to String passes Nothing through as Nothing, so an empty reply
                ' reaches the caller as Nothing, not as an empty string.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' These are the args for report__Billing_Breakdown, with the same single String output as the
    ''' report__Dispatch_Ranking args. A handler for one can be moved to the other by changing only
    ''' its parameter type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__Billing_BreakdownCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The constructor never checks the array's length. An empty array makes Result throw
        ''' IndexOutOfRangeException once the failure check has passed.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' When both Error and Cancelled are set, RaiseExceptionIfNecessary throws for
                ' Error first. The caller then sees a TargetInvocationException carrying that
                ' error as InnerException, not an InvalidOperationException.
                Me.RaiseExceptionIfNecessary
                ' CType to String converts rather than casts. A String comes through unchanged,
                ' and a number such as 42 in slot 0 comes back as the text "42" instead of
                ' throwing, unlike the Byte() getters in this file.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' These are the args for the _v2 billing breakdown call. Result is still a String from slot 0,
    ''' so code that reads the report__Billing_Breakdown args reads these the same way.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__Billing_Breakdown_v2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The exception argument becomes the base Error property. Passing Nothing with cancelled
        ''' False marks success, the only case in which Result gets past its check to slot 0.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' UserState and Cancelled are base properties without this check, so a handler can
                ' read them on a failed call without an exception. Only Result is guarded.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' This is one of five args classes in this file whose Result is Byte() instead of String. The
    ''' failure check and the slot are the same; only the conversion differs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__Billing_Breakdown__LonCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The byte array is expected in slot 0. A String placed there passes this constructor and
        ''' only fails later, when Result casts it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Byte() result: the caller gets raw bytes and must decode them itself.
        ''' </summary>
        Public ReadOnly Property Result() As Byte()
            Get
                ' Because the check runs first, a failed or cancelled call never reaches the cast.
                ' An InvalidCastException here therefore means the call succeeded but slot 0 held
                ' an unexpected value.
                Me.RaiseExceptionIfNecessary
                ' The cast to Byte() is a strict reference conversion. A String in slot 0 throws
                ' InvalidCastException, while Nothing passes through as Nothing.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' These are the Byte() args for the __Special billing call. Result returns the same array
    ''' instance on every read, so a handler that changes its bytes changes what later reads see.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__Billing_Breakdown__SpecialCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Binary result: the same strict Byte() cast applies, and Nothing is returned unchanged.
        ''' </summary>
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' InvalidCastException here means slot 0 held something other than a byte array.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' These are the String args for the __Web billing call. Result can be Nothing as well as empty
    ''' text, so a caller that tests only for "" misses the Nothing case.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__Billing_Breakdown__WebCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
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
    End Class

    ''' <summary>
    ''' Result has no setter, so a handler can only read the reply, never replace it. Every read
    ''' repeats the failure check and the conversion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__Billing_800_CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' userState is stored without inspection. Whatever object was passed, Nothing included,
        ''' comes back unchanged through UserState.
        ''' </summary>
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
    End Class

    ''' <summary>
    ''' Each read of Result reruns RaiseExceptionIfNecessary and the String conversion. Reading it
    ''' once into a local is cheaper when a handler uses the text many times.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__Location__TotalsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The array field is private and has no setter, so after construction it is reachable only
        ''' through Result's read of slot 0.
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
    End Class

    ''' <summary>
    ''' These single-output args read only index 0 of the results array, so any further elements the
    ''' array carries stay hidden from handlers. DebuggerStepThrough makes the debugger step over
    ''' these members rather than into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__Tech_EventsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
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
    End Class

    ''' <summary>
    ''' These follow the same single-String contract as the report__Tech_Events args. The two are
    ''' separate types, so a handler typed for one cannot receive the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__Tech_Events_Collect_Call_InfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' RaiseExceptionIfNecessary returns without effect when Error is Nothing and
                ' Cancelled is False. Only then does the slot read below run.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' This is one of three args classes in this file with an Er property beside Result. Two slots
    ''' of its results array are used: slot 0 for Result and slot 1 for Er.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__Dispatch_DVCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Both getters read this one array with fixed indexes, so swapping the two elements in the
        ''' array swaps what Result and Er return.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' The failure check runs before slot 0 is read, so a cancelled call throws here
                ' rather than returning Nothing.
                Me.RaiseExceptionIfNecessary
                ' For results = {"A", "B"}, Result returns "A" and Er returns "B". For {Nothing,
                ' "B"}, Result returns Nothing while Er still returns "B".
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        ''' <summary>
        ''' Er reads the second slot of the same results array, so that array must hold at least two
        ''' entries. With only one entry, this getter throws IndexOutOfRangeException instead of
        ''' returning Nothing.
        ''' </summary>
        Public ReadOnly Property Er() As String
            Get
                ' Er runs the same failure check as Result. When the call failed or was cancelled,
                ' this text cannot be read at all, so the Error property of these args is the only
                ' place the failure shows.
                Me.RaiseExceptionIfNecessary
                ' Er goes through the same String conversion as Result. Nothing in slot 1 reaches
                ' the caller as Nothing, and a number there comes back as its text.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' These are two-output args like report__Dispatch_DV: Result comes from slot 0 and Er from
    ''' slot 1, and each getter runs its own failure check before reading.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__Dispatch_HourlyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' The failure check comes before the read; Result and Er each repeat it, so either
                ' getter alone is enough to surface the error.
                Me.RaiseExceptionIfNecessary
                ' On success, Result and Er can be read in any order and any number of times;
                ' neither getter changes the array.
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        ''' <summary>
        ''' Er depends on slot 1 being present; a results array of length one makes this getter
        ''' throw IndexOutOfRangeException.
        ''' </summary>
        Public ReadOnly Property Er() As String
            Get
                ' This check throws before slot 1 is touched, so a failed or cancelled call never
                ' yields Er text.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' This is the third two-output args class. Its layout and checks match
    ''' report__Dispatch_Hourly, so code that reads one reads the other the same way.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__Dispatch_CHourlyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Result throws on failure exactly as Er does; neither getter gives partial data.
                Me.RaiseExceptionIfNecessary
                ' For example, with results = {"X"} on a successful call, Result returns "X" while
                ' Er throws IndexOutOfRangeException.
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        ''' <summary>
        ''' The second slot must exist for Er to work; Result only needs slot 0, so the two getters
        ''' fail differently on a short array.
        ''' </summary>
        Public ReadOnly Property Er() As String
            Get
                ' The cancellation and error check comes first here too; reading Er after a
                ' failure raises the exception instead of returning text.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result is a single String from slot 0, read behind the base check. Nothing here parses or
    ''' validates the text, so its format is whatever the reply carried.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__DisputesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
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
    End Class

    ''' <summary>
    ''' These are the args for Stored__Parts. The name lacks the report__ prefix that most types
    ''' here carry, but the shape is the same: one String in slot 0 behind
    ''' RaiseExceptionIfNecessary.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Stored__PartsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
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
    End Class

    ''' <summary>
    ''' These have the same shape as the Stored__Parts args but are a distinct type. Their only
    ''' shared base is AsyncCompletedEventArgs, which has no Result, so one handler typed for both
    ''' cannot read the reply without a cast.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Invoiced__PartsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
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
    End Class

    ''' <summary>
    ''' In these Byte() args, Result returns the array held in slot 0 itself, not a copy, and
    ''' Nothing when the slot holds Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SFA_Analysis__Page1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' No conversion happens at construction; the slot's value is checked against Byte() only
        ''' when Result is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Binary result taken from slot 0 after the failure check.
        ''' </summary>
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' Strict Byte() cast: a non-array element throws instead of converting.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' This is the first of three report__Marketing args. This one and _v2 return String, while _v3
    ''' returns Byte(), so moving a handler to _v3 changes the type it gets from Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__MarketingCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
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
    End Class

    ''' <summary>
    ''' These are the String args for the _v2 marketing call. Unlike the _v3 args beside it, Result
    ''' here goes through CType to String, so a non-string value in slot 0 is converted rather than
    ''' rejected.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__Marketing_v2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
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
    End Class

    ''' <summary>
    ''' This is the Byte() variant of the Marketing args, one of the five binary args in this file.
    ''' The same failure check guards its read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__Marketing_v3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Byte() result, unlike the String results of the other report__Marketing args.
        ''' </summary>
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing in slot 0 comes back as Nothing, so check the result before reading its
                ' Length.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result is a String from slot 0. The Tech_Shift, Tech_Shift_v2, Tech_Shift_v3 and
    ''' TechLS_Shift args all share this shape and differ only by type name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__Tech_ShiftCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Error, Cancelled and the array reference are fixed at construction, and nothing in the
        ''' class changes them afterwards. Only writes into the shared array itself can alter what
        ''' Result returns.
        ''' </summary>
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
    End Class

    ''' <summary>
    ''' Result returns Nothing when slot 0 holds Nothing and "" when it holds an empty string. A
    ''' handler that treats both as no data must test for each.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__TechLS_ShiftCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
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
    End Class

    ''' <summary>
    ''' Result is computed from the array on each read, so it reflects the array's current slot 0,
    ''' not a value captured at construction.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__Tech_Shift_v2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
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
    End Class

    ''' <summary>
    ''' These are the Tech_Shift_v3 args, with one String from slot 0. Reading Result on a cancelled
    ''' call throws even if slot 0 holds text, because the cancellation check never looks at the
    ''' array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__Tech_Shift_v3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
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
    End Class

    ''' <summary>
    ''' These are the args for Tech_Shift__Total. As in every String args class here, a successful
    ''' call yields Result from slot 0, and any failure surfaces only as the exception thrown by the
    ''' check.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__Tech_Shift__TotalCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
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
    End Class

    ''' <summary>
    ''' These are the LS_Shift_v2 args with one String output. When slot 0 already holds a String,
    ''' the conversion returns it as is, with no trimming or other change.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__LS_Shift_v2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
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
    End Class

    ''' <summary>
    ''' These are the args for report_Dispatcher__Request. The name has a single underscore after
    ''' report, unlike the report__ types, so handlers must use this exact spelling.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report_Dispatcher__RequestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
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
    End Class

    ''' <summary>
    ''' These are the Techc_Request args: one String from slot 0, read after the check. All three
    ''' Techc_Request versions and all three __Detailed versions return String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__Techc_RequestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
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
    End Class

    ''' <summary>
    ''' These are the _v2 args for Techc_Request. The base class keeps the constructor's exception
    ''' as given, so Error exposes the original exception and Result's throw wraps it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__Techc_Request_v2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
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
    End Class

    ''' <summary>
    ''' These are the _v3 args for Techc_Request. Result stays a String here, unlike the __v3 args
    ''' of CS_Request, whose Result is Byte().
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__Techc_Request_v3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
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
    End Class

    ''' <summary>
    ''' These are the args for Techc_Request__Detailed. The output is one String in slot 0, read
    ''' only after RaiseExceptionIfNecessary confirms the call neither failed nor was cancelled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__Techc_Request__DetailedCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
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
    End Class

    ''' <summary>
    ''' These are the Detailed _v2 args. If results carries more than one element, only the first is
    ''' ever exposed here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__Techc_Request__Detailed_v2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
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
    End Class

    ''' <summary>
    ''' These are the Detailed _v3 args. Nothing is cached, so two reads of Result return the same
    ''' value unless slot 0 is written in between.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__Techc_Request__Detailed_v3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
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
    End Class

    ''' <summary>
    ''' This is the first of three CS_Request args. This one and __v2 return String, while __v3
    ''' returns Byte(), so moving a handler to __v3 changes how it must read Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__CS_RequestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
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
    End Class

    ''' <summary>
    ''' These are the __v2 args for CS_Request, with a String Result. A Boolean in slot 0 comes back
    ''' as text such as "True", whereas the __v3 args would throw on it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__CS_Request__v2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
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
    End Class

    ''' <summary>
    ''' These are the Byte() args for CS_Request__v3, the last of the five binary args. The failure
    ''' check runs before the cast, exactly as in the others.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__CS_Request__v3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Byte() result, unlike the String results of the other report__CS_Request args.
        ''' </summary>
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' Strict Byte() cast: anything but a byte array or Nothing throws
                ' InvalidCastException.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' These are the Dts_Request args with a single String output. The userState given at
    ''' construction comes back unchanged through the base property, so a handler can match this
    ''' completion to the call that started it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__Dts_RequestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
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
    End Class

    ''' <summary>
    ''' These are the args for report__Account_Compare, the last type here. They have the same
    ''' single String Result and failure check as the others.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class report__Account_CompareCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Reading Result on a failed call rethrows the error wrapped in
                ' TargetInvocationException, so handlers that read Result directly must catch it
                ' or check Error first.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
End Namespace
