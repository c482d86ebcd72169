' Calls a remote SOAP report service and exposes its results to the rest of the program. The
' partial class `reports` inherits SoapHttpClientProtocol and offers two operations. Each has a
' blocking form and an event-based async form. The blocking form packs its arguments into an
' object array, calls Invoke, and unpacks the return value from slot 0 and the `Er` text from slot
' 1. The async form caches a completion delegate per operation, calls InvokeAsync, and raises a
' typed Completed event when the reply or failure arrives. The remaining classes are an
' XML-serializable log record and completion-argument types that each keep a results array and
' rethrow the call's error or cancellation before handing out a slot.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Reports_p

    Partial Public Class reports
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Completion callback for async report__Dispatch_DV calls. It stays Nothing until the
        ''' first async call, which binds it to Onreport__Dispatch_DVOperationCompleted. Every later
        ''' call reuses the same delegate instead of allocating a new one.
        ''' </summary>
        Private report__Dispatch_DVOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Same lazily bound callback as the field above, but for async report__Dispatch_Hourly
        ''' calls. It is shared by all pending Hourly requests on this proxy instance, which is why
        ''' completions are told apart by userState rather than by delegate.
        ''' </summary>
        Private report__Dispatch_HourlyOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Maps this method to the remote action named in the attribute. Literal use with Wrapped
        ''' parameter style puts all six arguments as child elements of one request element.
        ''' Changing the action string or namespaces breaks the match with the server's contract.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Dispatch_DV", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function report__Dispatch_DV(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal sPerLoc As String, ByRef Er As String) As String
            ' Invoke blocks until the reply arrives. The array order must match the parameter
            ' order, because the method's parameters are serialized by position. `Er` goes out
            ' with its current value, since it is declared ByRef. SOAP faults and transport errors
            ' surface here as exceptions, and neither `Er` nor the return value is assigned.
            Dim results() As Object = Me.Invoke("report__Dispatch_DV", New Object() {sCode, dStart, dEnd, sLoc, sPerLoc, Er})
            ' The returned array holds the return value first, then each ByRef parameter in
            ' declaration order. Here `Er` is the only ByRef parameter, so it lands in slot 1 and
            ' is written back to the caller's variable.
            Er = CType(results(1), String)
            ' Slot 0 is the operation's string result. CType on a Nothing slot yields Nothing
            ' rather than throwing, so callers may receive Nothing when the reply carries no
            ' value.
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Convenience overload that starts the call with no userState. Only one such call should
        ''' be pending at a time, because cancellation and completion are matched by userState and
        ''' every call made through this overload shares the same Nothing key.
        ''' </summary>
        Public Overloads Sub report__Dispatch_DVAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal sPerLoc As String, ByVal Er As String)
            Me.report__Dispatch_DVAsync(sCode, dStart, dEnd, sLoc, sPerLoc, Er, Nothing)
        End Sub

        ''' <summary>
        ''' Starts report__Dispatch_DV without blocking. `Er` is ByVal here, so the server's
        ''' returned `Er` is not written back to the caller's variable. The caller must read it from
        ''' the completion event arguments instead.
        ''' </summary>
        Public Overloads Sub report__Dispatch_DVAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal sPerLoc As String, ByVal Er As String, ByVal userState As Object)
            ' Binds the callback on first use. Without it, InvokeAsync would receive a Nothing
            ' callback and the Completed event would never be raised.
            If (Me.report__Dispatch_DVOperationCompleted Is Nothing) Then
                Me.report__Dispatch_DVOperationCompleted = AddressOf Me.Onreport__Dispatch_DVOperationCompleted
            End If
            ' Queues the request and returns at once. The base class posts the callback through
            ' the SynchronizationContext captured when the call began, so on a UI thread the
            ' Completed event fires back on that thread. userState is handed back unchanged in the
            ' event and is also the key CancelAsync uses.
            Me.InvokeAsync("report__Dispatch_DV", New Object() {sCode, dStart, dEnd, sLoc, sPerLoc, Er}, Me.report__Dispatch_DVOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Runs when an async report__Dispatch_DV call finishes, whether it succeeded, failed or
        ''' was cancelled. It converts the base class's generic completion data into this
        ''' operation's own argument type, so handlers get typed Result and Er accessors.
        ''' </summary>
        Private Sub Onreport__Dispatch_DVOperationCompleted(ByVal arg As Object)
            ' The hidden backing field of the event is Nothing when no handler is attached. In
            ' that case the completion is dropped silently, and any error from the call goes
            ' unseen.
            If (Not (Me.report__Dispatch_DVCompletedEvent) Is Nothing) Then
                ' The base class always passes an InvokeCompletedEventArgs to this callback. Its
                ' Results array follows the same layout as the blocking call: return value at 0,
                ' `Er` at 1. Results may be absent when Error is set or the call was cancelled.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Dispatch_DVCompleted(Me, New report__Dispatch_DVCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Action mapping for the second operation. Its parameter order differs from
        ''' report__Dispatch_DV: `Er` comes first. The element order in the wrapped request follows
        ''' that declaration order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Dispatch_Hourly", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function report__Dispatch_Hourly(ByRef Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String) As String
            ' Arguments are sent in declaration order with `Er` first, matching the method
            ' signature. Reordering this array without matching the signature would send values
            ' under the wrong element names.
            Dim results() As Object = Me.Invoke("report__Dispatch_Hourly", New Object() {Er, Data, sCode, Per_ID, Loc})
            ' Even though `Er` is the first parameter, it is read from slot 1. The return value
            ' always occupies slot 0, and ByRef values follow it.
            Er = CType(results(1), String)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Overload with no userState. It shares the Nothing key with every other call made this
        ''' way, so cancelling Nothing cancels whichever of those calls is pending.
        ''' </summary>
        Public Overloads Sub report__Dispatch_HourlyAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String)
            Me.report__Dispatch_HourlyAsync(Er, Data, sCode, Per_ID, Loc, Nothing)
        End Sub

        ''' <summary>
        ''' Async form of report__Dispatch_Hourly. As with the DV version, `Er` is passed by value,
        ''' and the server's `Er` reply is available only through the completion event arguments.
        ''' </summary>
        Public Overloads Sub report__Dispatch_HourlyAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String, ByVal userState As Object)
            If (Me.report__Dispatch_HourlyOperationCompleted Is Nothing) Then
                Me.report__Dispatch_HourlyOperationCompleted = AddressOf Me.Onreport__Dispatch_HourlyOperationCompleted
            End If
            ' Same queueing and context rules as the DV async call. The completion lands in
            ' Onreport__Dispatch_HourlyOperationCompleted, which raises the Hourly event.
            Me.InvokeAsync("report__Dispatch_Hourly", New Object() {Er, Data, sCode, Per_ID, Loc}, Me.report__Dispatch_HourlyOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler for Hourly calls. It reads Results, Error, Cancelled and UserState
        ''' from the base data and passes them on unchanged. The only change is to the argument type
        ''' seen by subscribers.
        ''' </summary>
        Private Sub Onreport__Dispatch_HourlyOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Dispatch_HourlyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised on the context captured when the call started. A handler that reads
                ' Result on a failed or cancelled call gets an exception from the argument object
                ' rather than a value.
                RaiseEvent report__Dispatch_HourlyCompleted(Me, New report__Dispatch_HourlyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Subscribers receive the outcome of each report__Dispatch_DV async call started on this
        ''' instance. Handlers should be attached before the call, because a completion with no
        ''' subscriber is discarded.
        ''' </summary>
        Public Event report__Dispatch_DVCompleted As report__Dispatch_DVCompletedEventHandler

        ''' <summary>
        ''' Outcome event for report__Dispatch_Hourly async calls. Its firing rules are the same as
        ''' for the DV event above.
        ''' </summary>
        Public Event report__Dispatch_HourlyCompleted As report__Dispatch_HourlyCompletedEventHandler

        ''' <summary>
        ''' Forwards to the base cancellation, which aborts the pending request started with the
        ''' same userState. That request then completes with Cancelled set, and its Completed event
        ''' still fires if a handler is attached.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' Decides whether a service URL names the local machine on a non-privileged port. Ports
        ''' from 1024 upward count, and the host must be `localhost` in any letter case. For
        ''' example, port 8080 on localhost gives True, while the default HTTP port 80 gives False
        ''' because 80 is below 1024.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Short-circuits empty input before the Uri constructor sees it. A Nothing URL returns
            ' False here instead of throwing.
            If ((url Is Nothing) _
                        OrElse (url Is String.Empty)) Then
                Return False
            End If
            ' The Uri constructor throws UriFormatException on a relative or malformed string. So
            ' any non-empty input must be an absolute URI, or the exception propagates to the
            ' caller.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both conditions must hold. The host compare is ordinal and ignores case, so
            ' `LOCALHOST` matches but a loopback IP address does not, because it is compared as
            ' text.
            If ((wsUri.Port >= 1024) _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return True
            End If
            Return False
        End Function
    End Class

    ''' <summary>
    ''' Data record for an event log entry, serialized with XmlSerializer under the service's XML
    ''' type namespace. XmlSerializer needs the implicit public parameterless constructor and the
    ''' public read-write properties below. Renaming a property changes its element name on the
    ''' wire.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wser.telsania.com/pulsar/actions/")> _
    Public Class strucEvent_Log
        Inherits Object

        ''' <summary>
        ''' Backing store for AutoNum. Value-type fields default to 0 when the entry is built
        ''' locally and no value is assigned. That default is also serialized as 0, because
        ''' non-nullable values are always written out.
        ''' </summary>
        Private autoNumField As Long

        Private call_IDField As Long

        ''' <summary>
        ''' Date field that defaults to Date.MinValue when never set. That default is serialized
        ''' like any other date, so a missing time stamp cannot be told apart from a real minimum
        ''' date.
        ''' </summary>
        Private dT_StampField As Date

        ''' <summary>
        ''' String fields stay Nothing until assigned. By default XmlSerializer leaves a Nothing
        ''' string out of the XML entirely rather than writing an empty element.
        ''' </summary>
        Private tech_IDField As String

        ''' <summary>
        ''' Plain Integer with no range check. Any value, including negatives, is stored and
        ''' serialized as given.
        ''' </summary>
        Private actionField As Integer

        Private per_IDField As String

        Private msgField As String

        Private tIQField As String

        ''' <summary>
        ''' All properties are simple pass-throughs with no validation or change notification, so
        ''' the object holds exactly what the last setter or the deserializer wrote.
        ''' </summary>
        Public Property AutoNum() As Long
            Get
                Return Me.autoNumField
            End Get
            Set(ByVal value As Long)
                Me.autoNumField = value
            End Set
        End Property

        Public Property Call_ID() As Long
            Get
                Return Me.call_IDField
            End Get
            Set(ByVal value As Long)
                Me.call_IDField = value
            End Set
        End Property

        ''' <summary>
        ''' Local code and the deserializer both set this through the same setter. The Date kind
        ''' (local, UTC or unspecified) is kept as the serializer produced it; the setter does not
        ''' convert it.
        ''' </summary>
        Public Property DT_Stamp() As Date
            Get
                Return Me.dT_StampField
            End Get
            Set(ByVal value As Date)
                Me.dT_StampField = value
            End Set
        End Property

        Public Property Tech_ID() As String
            Get
                Return Me.tech_IDField
            End Get
            Set(ByVal value As String)
                Me.tech_IDField = value
            End Set
        End Property

        Public Property Action() As Integer
            Get
                Return Me.actionField
            End Get
            Set(ByVal value As Integer)
                Me.actionField = value
            End Set
        End Property

        Public Property Per_ID() As String
            Get
                Return Me.per_IDField
            End Get
            Set(ByVal value As String)
                Me.per_IDField = value
            End Set
        End Property

        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set(ByVal value As String)
                Me.msgField = value
            End Set
        End Property

        Public Property TIQ() As String
            Get
                Return Me.tIQField
            End Get
            Set(ByVal value As String)
                Me.tIQField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Completion data for an operation that returns a string plus the `Er` text. Result and Er
    ''' both read from the same results array that the constructor stores.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class report__Dispatch_CHourlyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw reply values in wire order: the return value at index 0 and `Er` at index 1. The
        ''' array is held as given, not copied.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend constructor, so only code in this assembly builds these objects. The exception,
        ''' cancellation flag and userState go to the base class, which uses them to guard the
        ''' accessors below.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' The operation's string result from slot 0.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Throws instead of returning data when the call failed or was cancelled. A
                ' failure raises a TargetInvocationException wrapping the stored Error. A
                ' cancellation raises InvalidOperationException. Either way, index 0 is never read
                ' from an absent results array.
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property

        ''' <summary>
        ''' The `Er` text returned by the server, taken from slot 1 after the same failure and
        ''' cancellation guard as Result. This is the only way async callers see `Er`, because the
        ''' async overloads pass it by value.
        ''' </summary>
        Public ReadOnly Property Er() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(1), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data for an operation whose only reply value is a string. It holds a single
    ''' Result slot, with no `Er` accessor.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class report__DisputesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds the reply values. Only index 0 is exposed.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Reading this on a failed or cancelled call throws through the base guard rather than
        ''' returning Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' String-result completion data. It has the same shape as the class above: one guarded
    ''' accessor over slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Stored__PartsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' CType on Nothing yields Nothing, so an empty reply slot comes back as Nothing rather
        ''' than raising an error.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Another completion type with a single string result read from slot 0 behind the error and
    ''' cancellation guard.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Invoiced__PartsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data whose result is a byte array rather than text. Callers receive the raw bytes
    ''' exactly as the serializer decoded them from the reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class SFA_Analysis__Page1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Returns the stored array reference itself, so changes made by one handler are seen by
        ''' any other handler that reads Result from the same event.
        ''' </summary>
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), Byte())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Byte-array completion data with the same guard-then-cast pattern. Only slot 0 is exposed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class report__Digital_ReportCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), Byte())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Byte-array completion data. The cast fails with InvalidCastException if slot 0 holds
    ''' anything other than a byte array or Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Center_StatsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), Byte())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' String-result completion data. Construction stores the reply array; reading Result checks
    ''' the error and cancellation first.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class report__RunCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' String-result completion data with a single accessor over slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class report__MarketingCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same shape as the class above, with a separate type so that each operation's handler has its
    ''' own signature.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class report__Marketing_v2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Byte-array completion data for an operation that returns binary content rather than text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class report__Marketing_v3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Guarded like the string variants. A failed call throws before any cast, so Nothing here
        ''' means the server returned no bytes.
        ''' </summary>
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), Byte())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' String-result completion data. Any extra reply values beyond slot 0 would be stored but not
    ''' exposed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class report__Tech_ShiftCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' String-result completion data that follows the same constructor and guard pattern as the
    ''' classes above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class report__TechLS_ShiftCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' String-result completion data with a single guarded slot-0 accessor.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class report__Tech_Shift_v2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' String-result completion data. Cancelled, Error and UserState come from the base class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class report__Tech_Shift_v3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' String-result completion data with the same single-slot layout.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class report__Tech_Shift_v4CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' String-result completion data. The accessor casts slot 0 to String after the base guard.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class report__Tech_Shift__TotalCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' String-result completion data. It is structurally identical to its neighbours but kept as
    ''' its own type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class report__Tech_Shift__Total_v2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' String-result completion data with one guarded accessor.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class report__LS_Shift_v2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' String-result completion data. The stored array is owned by this object once constructed and
    ''' is not changed afterwards.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class report_Dispatcher__RequestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' String-result completion data over slot 0, with the error and cancellation guard.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class report__Techc_RequestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' String-result completion data with the same layout as the preceding type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class report__Techc_Request_v2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' String-result completion data with a single slot-0 accessor.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class report__Techc_Request_v3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' String-result completion data, guarded before the cast.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class report__Techc_Request_v4CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' String-result completion data. Each read of Result repeats the guard, so a failed call
    ''' throws every time it is accessed, not only the first time.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class report__Techc_Request__DetailedCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' String-result completion data that follows the shared pattern.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class report__Techc_Request__Detailed_v2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' String-result completion data with one accessor.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class report__Techc_Request__Detailed_v3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' String-result completion data over slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class report__CS_RequestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' String-result completion data, structurally the same as the previous type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class report__CS_Request__v2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Byte-array completion data. The binary reply is returned by reference after the guard.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class report__CS_Request__v3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Slot 0 is cast to a byte array. A failed or cancelled call throws before this cast is
        ''' reached.
        ''' </summary>
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), Byte())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' String-result completion data for the last operation in this set. It uses the same
    ''' constructor, stored array and guarded slot-0 accessor as the others.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class report__Dts_RequestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Returns the reply text only after the base class confirms the call neither failed nor
        ''' was cancelled.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

End Namespace
