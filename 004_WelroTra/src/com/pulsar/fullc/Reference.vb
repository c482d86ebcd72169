' Holds the client-side message types and a proxy for calling a remote WCF service. Submit_Details
' carries request data, while Result_Details and Token_Result carry replies. clientIClient
' forwards each operation, either blocking or as a Task, through the channel its ClientBase parent
' opens on first use. All three data classes keep XML elements they do not recognise in
' ExtensionData, and they raise PropertyChanged only when a setter actually changes a stored
' value. The second namespace repeats Submit_Details and Result_Details under the same contract
' name and XML namespace, so both copies read and write identical XML but stay separate VB types.
' Nothing here enforces an order of calls; any sequencing between login, token registration and
' submission rests with the service.
Namespace com.pulsar.fullc
    
    ''' <summary>
    ''' Request payload passed to most clientIClient operations. DataContractSerializer matches XML
    ''' by the Name and Namespace in this attribute, not by the VB class name. Renaming the class is
    ''' therefore harmless, but changing either attribute value breaks the exchange with the
    ''' service. Serializable also lets binary formatters persist instances, which is why each
    ''' backing field carries its own attributes. DebuggerStepThrough makes the debugger step over
    ''' these accessors instead of into them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Submit_Details", [Namespace]:="http://schemas.datacontract.org/2004/07/wcfPulsar"),  _
     System.SerializableAttribute()>  _
    Public Class Submit_Details
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Receives any elements in incoming XML that no DataMember here matches, so extra data
        ''' from a newer contract survives a read, modify and send round trip. NonSerialized keeps
        ''' it out of binary formatting, where it has no use.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a binary formatter read a stream that lacks this field without
        ''' throwing. The field then keeps its type default, 0 for Long. The same tolerance applies
        ''' to every field marked this way below.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LIDField As Long
        
        ''' <summary>
        ''' Strings default to Nothing, so a message that omits PID leaves this field Nothing rather
        ''' than an empty string.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PIDField As String
        
        ''' <summary>
        ''' Defaults to Guid.Empty when the incoming message omits it, which is indistinguishable
        ''' from a sender that explicitly sent the empty Guid.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PUIDField As System.Guid
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private eCodeField As String
        
        ''' <summary>
        ''' Array fields start as Nothing, not as empty arrays, so readers of g, l and s must check
        ''' for Nothing before indexing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gField() As System.Guid
        
        ''' <summary>
        ''' Integer field; stays 0 when absent. Its type matches the header parameter of
        ''' clientIClient.Submit.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private headerField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lField() As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pKeyField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private sField() As String
        
        ''' <summary>
        ''' The setter stores unconditionally and raises no PropertyChanged, because the serializer
        ''' fills this during deserialization and binding consumers are not expected to watch it.
        ''' Browsable(false) hides it from property grids.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataMember without a Name writes the element under the property name, case included, so
        ''' renaming a property changes the XML. With no Order given, members are written in ordinal
        ''' name order: DID, EID, LID, PID, PUID, eCode, g, header, l, pKey, s, with uppercase names
        ''' sorting before lowercase ones.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DID() As Long
            Get
                Return Me.DIDField
            End Get
            Set
                ' The Equals guard means only real changes notify. On a fresh instance, setting
                ' DID to 0 raises nothing, setting it to 5 raises "DID" once, and setting 5 again
                ' raises nothing.
                If (Me.DIDField.Equals(value) <> true) Then
                    Me.DIDField = value
                    Me.RaisePropertyChanged("DID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EID() As Long
            Get
                Return Me.EIDField
            End Get
            Set
                ' Same value comparison as DID: the Long is compared by value, so re-assigning the
                ' current number never notifies.
                If (Me.EIDField.Equals(value) <> true) Then
                    Me.EIDField = value
                    Me.RaisePropertyChanged("EID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property LID() As Long
            Get
                Return Me.LIDField
            End Get
            Set
                If (Me.LIDField.Equals(value) <> true) Then
                    Me.LIDField = value
                    Me.RaisePropertyChanged("LID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' String-valued member; it arrives as Nothing when the XML omits it. Unlike the Long
        ''' members, its setter compares by reference.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PID() As String
            Get
                Return Me.PIDField
            End Get
            Set
                ' ReferenceEquals compares object identity, not text. Assigning a literal equal to
                ' the current literal usually raises nothing, because literals are interned. A
                ' string built at runtime with the same characters is a different object, so it
                ' does raise "PID". Setting Nothing over Nothing raises nothing.
                If (Object.ReferenceEquals(Me.PIDField, value) <> true) Then
                    Me.PIDField = value
                    Me.RaisePropertyChanged("PID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PUID() As System.Guid
            Get
                Return Me.PUIDField
            End Get
            Set
                ' Guid.Equals compares the 16-byte value, so assigning a new Guid equal to the
                ' stored one raises no event.
                If (Me.PUIDField.Equals(value) <> true) Then
                    Me.PUIDField = value
                    Me.RaisePropertyChanged("PUID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property eCode() As String
            Get
                Return Me.eCodeField
            End Get
            Set
                ' Reference comparison as for PID: text equality alone does not suppress the
                ' event.
                If (Object.ReferenceEquals(Me.eCodeField, value) <> true) Then
                    Me.eCodeField = value
                    Me.RaisePropertyChanged("eCode")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The getter hands out the stored array itself, so callers and this object share one
        ''' array.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property g() As System.Guid()
            Get
                Return Me.gField
            End Get
            Set
                ' Only replacing the array notifies. Writing x.g(0) = newGuid changes the shared
                ' array in place and raises nothing. Assigning a different array with identical
                ' elements still raises "g".
                If (Object.ReferenceEquals(Me.gField, value) <> true) Then
                    Me.gField = value
                    Me.RaisePropertyChanged("g")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property header() As Integer
            Get
                Return Me.headerField
            End Get
            Set
                ' Value comparison, so header goes from 0 to 3 with one "header" event and stays
                ' silent on repeated 3s.
                If (Me.headerField.Equals(value) <> true) Then
                    Me.headerField = value
                    Me.RaisePropertyChanged("header")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property l() As Long()
            Get
                Return Me.lField
            End Get
            Set
                ' Like g, l exposes its live array: in-place element changes bypass this setter
                ' and its event.
                If (Object.ReferenceEquals(Me.lField, value) <> true) Then
                    Me.lField = value
                    Me.RaisePropertyChanged("l")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pKey() As String
            Get
                Return Me.pKeyField
            End Get
            Set
                ' Reference comparison; pKey uses the same identity rule as PID and eCode.
                If (Object.ReferenceEquals(Me.pKeyField, value) <> true) Then
                    Me.pKeyField = value
                    Me.RaisePropertyChanged("pKey")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property s() As String()
            Get
                Return Me.sField
            End Get
            Set
                ' Like g and l, a new array notifies and in-place edits to elements of s do not.
                If (Object.ReferenceEquals(Me.sField, value) <> true) Then
                    Me.sField = value
                    Me.RaisePropertyChanged("s")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers run synchronously on whatever thread calls the setter. During deserialization
        ''' the serializer calls setters on a new instance that has no handlers yet, so no events
        ''' reach listeners then.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so no null check is needed. The
        ''' name passed must equal the property name exactly, or binding listeners will not match
        ''' it. Protected lets derived classes raise changes too.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply type returned by every clientIClient operation except Connect, Login__Secure,
    ''' Login__Web, LogOff, Global_Check and Register_Token. It uses the same contract namespace as
    ''' Submit_Details.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Result_Details", [Namespace]:="http://schemas.datacontract.org/2004/07/wcfPulsar"),  _
     System.SerializableAttribute()>  _
    Public Class Result_Details
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Boolean defaults to False, so a reply that omits Login_Failed reads as False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Login_FailedField As Boolean
        
        ''' <summary>
        ''' Stays Nothing when the reply has no Result element. Callers should not assume an empty
        ''' string.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ResultField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Login_Failed() As Boolean
            Get
                Return Me.Login_FailedField
            End Get
            Set
                ' Boolean comparison by value: only a True/False flip raises "Login_Failed".
                If (Me.Login_FailedField.Equals(value) <> true) Then
                    Me.Login_FailedField = value
                    Me.RaisePropertyChanged("Login_Failed")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Result() As String
            Get
                Return Me.ResultField
            End Get
            Set
                ' Reference comparison, so a reply string equal in text to the current value but a
                ' different object still notifies.
                If (Object.ReferenceEquals(Me.ResultField, value) <> true) Then
                    Me.ResultField = value
                    Me.RaisePropertyChanged("Result")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply type returned only by Register_Token and Register_TokenAsync among the shown
    ''' operations.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Token_Result", [Namespace]:="http://schemas.datacontract.org/2004/07/wcfPulsar"),  _
     System.SerializableAttribute()>  _
    Public Class Token_Result
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Defaults to DateTime.MinValue when the reply omits it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GMT_ExpiredField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MA_IDField As Long
        
        ''' <summary>
        ''' Guid.Empty unless the reply supplies a value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TokenField As System.Guid
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GMT_Expired() As Date
            Get
                Return Me.GMT_ExpiredField
            End Get
            Set
                ' Date.Equals compares ticks only and ignores Kind. Re-assigning the same instant
                ' with a different Kind, such as Utc versus Unspecified, therefore raises no
                ' "GMT_Expired" event.
                If (Me.GMT_ExpiredField.Equals(value) <> true) Then
                    Me.GMT_ExpiredField = value
                    Me.RaisePropertyChanged("GMT_Expired")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property MA_ID() As Long
            Get
                Return Me.MA_IDField
            End Get
            Set
                ' Long compared by value, like the identifiers on Submit_Details.
                If (Me.MA_IDField.Equals(value) <> true) Then
                    Me.MA_IDField = value
                    Me.RaisePropertyChanged("MA_ID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Token() As System.Guid
            Get
                Return Me.TokenField
            End Get
            Set
                ' Guid compared by value; re-registering that returns the same Guid raises no
                ' event.
                If (Me.TokenField.Equals(value) <> true) Then
                    Me.TokenField = value
                    Me.RaisePropertyChanged("Token")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Proxy over the clientI service contract. The WelroTra prefix on these names is the project's
    ''' root namespace, prepended to the namespace declared in this file. ClientBase creates the
    ''' channel on first use of Channel, and every method below forwards its arguments unchanged.
    ''' After a communication failure the channel is faulted and further calls on this instance
    ''' fail, so callers abort it and build a new client.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class clientIClient
        Inherits System.ServiceModel.ClientBase(Of WelroTra.com.pulsar.fullc.clientI)
        Implements WelroTra.com.pulsar.fullc.clientI
        
        ''' <summary>
        ''' Reads the endpoint for this contract from the application's configuration file. Exactly
        ''' one matching endpoint must exist there, or construction fails.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Picks a named endpoint element from configuration, needed when several endpoints for the
        ''' contract are configured.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Uses the named configuration's binding and behaviours but replaces its address with the
        ''' given string, which must be a valid absolute URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' As the string overload, but an EndpointAddress can also carry identity and headers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration file: binding and address come entirely from code.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' The first call through Channel opens the connection. Any fault or timeout is thrown here
        ''' to the caller, and the proxy adds no retry or wrapping.
        ''' </summary>
        Public Function Connect() As String Implements WelroTra.com.pulsar.fullc.clientI.Connect
            Return MyBase.Channel.Connect
        End Function
        
        ''' <summary>
        ''' Returns without waiting; faults surface when the Task is awaited or its Result is read.
        ''' It shares the channel with the blocking call, so a fault from either affects both.
        ''' </summary>
        Public Function ConnectAsync() As System.Threading.Tasks.Task(Of String) Implements WelroTra.com.pulsar.fullc.clientI.ConnectAsync
            Return MyBase.Channel.ConnectAsync
        End Function
        
        ''' <summary>
        ''' Both byte arrays pass through uninterpreted: the proxy neither builds nor checks their
        ''' contents.
        ''' </summary>
        Public Function Login__Secure(ByVal lCode As String, ByVal cb() As Byte) As Byte() Implements WelroTra.com.pulsar.fullc.clientI.Login__Secure
            Return MyBase.Channel.Login__Secure(lCode, cb)
        End Function
        
        ''' <summary>
        ''' Task form of Login__Secure; the returned array arrives as the Task's result.
        ''' </summary>
        Public Function Login__SecureAsync(ByVal lCode As String, ByVal cb() As Byte) As System.Threading.Tasks.Task(Of Byte()) Implements WelroTra.com.pulsar.fullc.clientI.Login__SecureAsync
            Return MyBase.Channel.Login__SecureAsync(lCode, cb)
        End Function
        
        ''' <summary>
        ''' Sends a Submit_Details and returns a Result_Details. Reporting, Settings, Personnel,
        ''' Active, Advanced and Email_Action have exactly this shape and differ only in the
        ''' operation invoked.
        ''' </summary>
        Public Function Accounting(ByVal x As WelroTra.com.pulsar.fullc.Submit_Details) As WelroTra.com.pulsar.fullc.Result_Details Implements WelroTra.com.pulsar.fullc.clientI.Accounting
            Return MyBase.Channel.Accounting(x)
        End Function
        
        Public Function AccountingAsync(ByVal x As WelroTra.com.pulsar.fullc.Submit_Details) As System.Threading.Tasks.Task(Of WelroTra.com.pulsar.fullc.Result_Details) Implements WelroTra.com.pulsar.fullc.clientI.AccountingAsync
            Return MyBase.Channel.AccountingAsync(x)
        End Function
        
        ''' <summary>
        ''' Same forwarding as Accounting; the caller's Submit_Details instance is serialized as it
        ''' is at call time.
        ''' </summary>
        Public Function Reporting(ByVal x As WelroTra.com.pulsar.fullc.Submit_Details) As WelroTra.com.pulsar.fullc.Result_Details Implements WelroTra.com.pulsar.fullc.clientI.Reporting
            Return MyBase.Channel.Reporting(x)
        End Function
        
        Public Function ReportingAsync(ByVal x As WelroTra.com.pulsar.fullc.Submit_Details) As System.Threading.Tasks.Task(Of WelroTra.com.pulsar.fullc.Result_Details) Implements WelroTra.com.pulsar.fullc.clientI.ReportingAsync
            Return MyBase.Channel.ReportingAsync(x)
        End Function
        
        ''' <summary>
        ''' Declared as a Sub, so there is no reply value, but service faults and transport errors
        ''' still throw here. All three numeric arguments are Long.
        ''' </summary>
        Public Sub LogOff(ByVal lCode As String, ByVal pid As Long, ByVal did As Long, ByVal mid As Long) Implements WelroTra.com.pulsar.fullc.clientI.LogOff
            MyBase.Channel.LogOff(lCode, pid, did, mid)
        End Sub
        
        ''' <summary>
        ''' Plain Task with no result; completion means the call finished, and a failure shows up on
        ''' the Task.
        ''' </summary>
        Public Function LogOffAsync(ByVal lCode As String, ByVal pid As Long, ByVal did As Long, ByVal mid As Long) As System.Threading.Tasks.Task Implements WelroTra.com.pulsar.fullc.clientI.LogOffAsync
            Return MyBase.Channel.LogOffAsync(lCode, pid, did, mid)
        End Function
        
        ''' <summary>
        ''' Same request and reply types as Accounting.
        ''' </summary>
        Public Function Settings(ByVal x As WelroTra.com.pulsar.fullc.Submit_Details) As WelroTra.com.pulsar.fullc.Result_Details Implements WelroTra.com.pulsar.fullc.clientI.Settings
            Return MyBase.Channel.Settings(x)
        End Function
        
        Public Function SettingsAsync(ByVal x As WelroTra.com.pulsar.fullc.Submit_Details) As System.Threading.Tasks.Task(Of WelroTra.com.pulsar.fullc.Result_Details) Implements WelroTra.com.pulsar.fullc.clientI.SettingsAsync
            Return MyBase.Channel.SettingsAsync(x)
        End Function
        
        ''' <summary>
        ''' Same request and reply types as Accounting.
        ''' </summary>
        Public Function Personnel(ByVal x As WelroTra.com.pulsar.fullc.Submit_Details) As WelroTra.com.pulsar.fullc.Result_Details Implements WelroTra.com.pulsar.fullc.clientI.Personnel
            Return MyBase.Channel.Personnel(x)
        End Function
        
        Public Function PersonnelAsync(ByVal x As WelroTra.com.pulsar.fullc.Submit_Details) As System.Threading.Tasks.Task(Of WelroTra.com.pulsar.fullc.Result_Details) Implements WelroTra.com.pulsar.fullc.clientI.PersonnelAsync
            Return MyBase.Channel.PersonnelAsync(x)
        End Function
        
        ''' <summary>
        ''' Same request and reply types as Accounting; Active_T adds a Guid in front of these
        ''' arguments.
        ''' </summary>
        Public Function Active(ByVal x As WelroTra.com.pulsar.fullc.Submit_Details) As WelroTra.com.pulsar.fullc.Result_Details Implements WelroTra.com.pulsar.fullc.clientI.Active
            Return MyBase.Channel.Active(x)
        End Function
        
        Public Function ActiveAsync(ByVal x As WelroTra.com.pulsar.fullc.Submit_Details) As System.Threading.Tasks.Task(Of WelroTra.com.pulsar.fullc.Result_Details) Implements WelroTra.com.pulsar.fullc.clientI.ActiveAsync
            Return MyBase.Channel.ActiveAsync(x)
        End Function
        
        ''' <summary>
        ''' Same request and reply types as Accounting.
        ''' </summary>
        Public Function Advanced(ByVal x As WelroTra.com.pulsar.fullc.Submit_Details) As WelroTra.com.pulsar.fullc.Result_Details Implements WelroTra.com.pulsar.fullc.clientI.Advanced
            Return MyBase.Channel.Advanced(x)
        End Function
        
        Public Function AdvancedAsync(ByVal x As WelroTra.com.pulsar.fullc.Submit_Details) As System.Threading.Tasks.Task(Of WelroTra.com.pulsar.fullc.Result_Details) Implements WelroTra.com.pulsar.fullc.clientI.AdvancedAsync
            Return MyBase.Channel.AdvancedAsync(x)
        End Function
        
        ''' <summary>
        ''' Same shape as Accounting, but unlike the others it has no _T variant taking a separate
        ''' Guid.
        ''' </summary>
        Public Function Email_Action(ByVal x As WelroTra.com.pulsar.fullc.Submit_Details) As WelroTra.com.pulsar.fullc.Result_Details Implements WelroTra.com.pulsar.fullc.clientI.Email_Action
            Return MyBase.Channel.Email_Action(x)
        End Function
        
        Public Function Email_ActionAsync(ByVal x As WelroTra.com.pulsar.fullc.Submit_Details) As System.Threading.Tasks.Task(Of WelroTra.com.pulsar.fullc.Result_Details) Implements WelroTra.com.pulsar.fullc.clientI.Email_ActionAsync
            Return MyBase.Channel.Email_ActionAsync(x)
        End Function
        
        ''' <summary>
        ''' Takes a single Guid and returns a plain String, not a Result_Details.
        ''' </summary>
        Public Function Global_Check(ByVal x As System.Guid) As String Implements WelroTra.com.pulsar.fullc.clientI.Global_Check
            Return MyBase.Channel.Global_Check(x)
        End Function
        
        Public Function Global_CheckAsync(ByVal x As System.Guid) As System.Threading.Tasks.Task(Of String) Implements WelroTra.com.pulsar.fullc.clientI.Global_CheckAsync
            Return MyBase.Channel.Global_CheckAsync(x)
        End Function
        
        ''' <summary>
        ''' The only operation taking loose arguments instead of a Submit_Details. The s, l and g
        ''' arrays and header match the types of the like-named Submit_Details members, while
        ''' section and pageid have no counterpart there. Arrays are sent as passed, and Nothing
        ''' goes out as a nil element.
        ''' </summary>
        Public Function Submit(ByVal token As System.Guid, ByVal ma_id As Long, ByVal header As Integer, ByVal section As Integer, ByVal pageid As Long, ByVal s() As String, ByVal l() As Long, ByVal g() As System.Guid) As WelroTra.com.pulsar.fullc.Result_Details Implements WelroTra.com.pulsar.fullc.clientI.Submit
            Return MyBase.Channel.Submit(token, ma_id, header, section, pageid, s, l, g)
        End Function
        
        Public Function SubmitAsync(ByVal token As System.Guid, ByVal ma_id As Long, ByVal header As Integer, ByVal section As Integer, ByVal pageid As Long, ByVal s() As String, ByVal l() As Long, ByVal g() As System.Guid) As System.Threading.Tasks.Task(Of WelroTra.com.pulsar.fullc.Result_Details) Implements WelroTra.com.pulsar.fullc.clientI.SubmitAsync
            Return MyBase.Channel.SubmitAsync(token, ma_id, header, section, pageid, s, l, g)
        End Function
        
        ''' <summary>
        ''' Returns a Token_Result. Its Token (Guid) and MA_ID (Long) have the same types as the
        ''' first two parameters of Submit.
        ''' </summary>
        Public Function Register_Token(ByVal token As System.Guid, ByVal rCode As String) As WelroTra.com.pulsar.fullc.Token_Result Implements WelroTra.com.pulsar.fullc.clientI.Register_Token
            Return MyBase.Channel.Register_Token(token, rCode)
        End Function
        
        Public Function Register_TokenAsync(ByVal token As System.Guid, ByVal rCode As String) As System.Threading.Tasks.Task(Of WelroTra.com.pulsar.fullc.Token_Result) Implements WelroTra.com.pulsar.fullc.clientI.Register_TokenAsync
            Return MyBase.Channel.Register_TokenAsync(token, rCode)
        End Function
        
        ''' <summary>
        ''' Same signature and pass-through of bytes as Login__Secure, but it invokes a different
        ''' operation.
        ''' </summary>
        Public Function Login__Web(ByVal lCode As String, ByVal cb() As Byte) As Byte() Implements WelroTra.com.pulsar.fullc.clientI.Login__Web
            Return MyBase.Channel.Login__Web(lCode, cb)
        End Function
        
        Public Function Login__WebAsync(ByVal lCode As String, ByVal cb() As Byte) As System.Threading.Tasks.Task(Of Byte()) Implements WelroTra.com.pulsar.fullc.clientI.Login__WebAsync
            Return MyBase.Channel.Login__WebAsync(lCode, cb)
        End Function
        
        ''' <summary>
        ''' Each _T operation sends a Guid alongside the Submit_Details, kept outside the
        ''' Submit_Details and separate from its PUID member. The same pattern covers Settings_T,
        ''' Personnel_T, Reporting_T, Accounting_T and Advanced_T.
        ''' </summary>
        Public Function Active_T(ByVal Token As System.Guid, ByVal x As WelroTra.com.pulsar.fullc.Submit_Details) As WelroTra.com.pulsar.fullc.Result_Details Implements WelroTra.com.pulsar.fullc.clientI.Active_T
            Return MyBase.Channel.Active_T(Token, x)
        End Function
        
        Public Function Active_TAsync(ByVal Token As System.Guid, ByVal x As WelroTra.com.pulsar.fullc.Submit_Details) As System.Threading.Tasks.Task(Of WelroTra.com.pulsar.fullc.Result_Details) Implements WelroTra.com.pulsar.fullc.clientI.Active_TAsync
            Return MyBase.Channel.Active_TAsync(Token, x)
        End Function
        
        ''' <summary>
        ''' Same shape as Active_T.
        ''' </summary>
        Public Function Settings_T(ByVal Token As System.Guid, ByVal x As WelroTra.com.pulsar.fullc.Submit_Details) As WelroTra.com.pulsar.fullc.Result_Details Implements WelroTra.com.pulsar.fullc.clientI.Settings_T
            Return MyBase.Channel.Settings_T(Token, x)
        End Function
        
        Public Function Settings_TAsync(ByVal Token As System.Guid, ByVal x As WelroTra.com.pulsar.fullc.Submit_Details) As System.Threading.Tasks.Task(Of WelroTra.com.pulsar.fullc.Result_Details) Implements WelroTra.com.pulsar.fullc.clientI.Settings_TAsync
            Return MyBase.Channel.Settings_TAsync(Token, x)
        End Function
        
        ''' <summary>
        ''' Same shape as Active_T.
        ''' </summary>
        Public Function Personnel_T(ByVal Token As System.Guid, ByVal x As WelroTra.com.pulsar.fullc.Submit_Details) As WelroTra.com.pulsar.fullc.Result_Details Implements WelroTra.com.pulsar.fullc.clientI.Personnel_T
            Return MyBase.Channel.Personnel_T(Token, x)
        End Function
        
        Public Function Personnel_TAsync(ByVal Token As System.Guid, ByVal x As WelroTra.com.pulsar.fullc.Submit_Details) As System.Threading.Tasks.Task(Of WelroTra.com.pulsar.fullc.Result_Details) Implements WelroTra.com.pulsar.fullc.clientI.Personnel_TAsync
            Return MyBase.Channel.Personnel_TAsync(Token, x)
        End Function
        
        ''' <summary>
        ''' Same shape as Active_T.
        ''' </summary>
        Public Function Reporting_T(ByVal Token As System.Guid, ByVal x As WelroTra.com.pulsar.fullc.Submit_Details) As WelroTra.com.pulsar.fullc.Result_Details Implements WelroTra.com.pulsar.fullc.clientI.Reporting_T
            Return MyBase.Channel.Reporting_T(Token, x)
        End Function
        
        Public Function Reporting_TAsync(ByVal Token As System.Guid, ByVal x As WelroTra.com.pulsar.fullc.Submit_Details) As System.Threading.Tasks.Task(Of WelroTra.com.pulsar.fullc.Result_Details) Implements WelroTra.com.pulsar.fullc.clientI.Reporting_TAsync
            Return MyBase.Channel.Reporting_TAsync(Token, x)
        End Function
        
        ''' <summary>
        ''' Same shape as Active_T.
        ''' </summary>
        Public Function Accounting_T(ByVal Token As System.Guid, ByVal x As WelroTra.com.pulsar.fullc.Submit_Details) As WelroTra.com.pulsar.fullc.Result_Details Implements WelroTra.com.pulsar.fullc.clientI.Accounting_T
            Return MyBase.Channel.Accounting_T(Token, x)
        End Function
        
        Public Function Accounting_TAsync(ByVal Token As System.Guid, ByVal x As WelroTra.com.pulsar.fullc.Submit_Details) As System.Threading.Tasks.Task(Of WelroTra.com.pulsar.fullc.Result_Details) Implements WelroTra.com.pulsar.fullc.clientI.Accounting_TAsync
            Return MyBase.Channel.Accounting_TAsync(Token, x)
        End Function
        
        ''' <summary>
        ''' Same shape as Active_T; the Task form below is the last operation the proxy exposes.
        ''' </summary>
        Public Function Advanced_T(ByVal Token As System.Guid, ByVal x As WelroTra.com.pulsar.fullc.Submit_Details) As WelroTra.com.pulsar.fullc.Result_Details Implements WelroTra.com.pulsar.fullc.clientI.Advanced_T
            Return MyBase.Channel.Advanced_T(Token, x)
        End Function
        
        Public Function Advanced_TAsync(ByVal Token As System.Guid, ByVal x As WelroTra.com.pulsar.fullc.Submit_Details) As System.Threading.Tasks.Task(Of WelroTra.com.pulsar.fullc.Result_Details) Implements WelroTra.com.pulsar.fullc.clientI.Advanced_TAsync
            Return MyBase.Channel.Advanced_TAsync(Token, x)
        End Function
    End Class
End Namespace

Namespace com.pulsar.full
    
    ''' <summary>
    ''' Same contract name and namespace as fullc.Submit_Details, so XML written by either
    ''' deserializes into the other. VB still treats them as unrelated types: clientIClient accepts
    ''' only the fullc copy, so an instance of this one must be copied member by member before it
    ''' can be sent.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Submit_Details", [Namespace]:="http://schemas.datacontract.org/2004/07/wcfPulsar"),  _
     System.SerializableAttribute()>  _
    Public Class Submit_Details
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same unknown-element holder as in the fullc copy, and likewise excluded from binary
        ''' formatting.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PIDField As String
        
        ''' <summary>
        ''' Defaults to Guid.Empty when absent, as in the fullc copy.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PUIDField As System.Guid
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private eCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gField() As System.Guid
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private headerField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lField() As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pKeyField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private sField() As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DID() As Long
            Get
                Return Me.DIDField
            End Get
            Set
                ' Value-compared setter; behaviour matches the fullc copy exactly, so changes to
                ' one class should be mirrored in the other to keep the XML identical.
                If (Me.DIDField.Equals(value) <> true) Then
                    Me.DIDField = value
                    Me.RaisePropertyChanged("DID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EID() As Long
            Get
                Return Me.EIDField
            End Get
            Set
                If (Me.EIDField.Equals(value) <> true) Then
                    Me.EIDField = value
                    Me.RaisePropertyChanged("EID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property LID() As Long
            Get
                Return Me.LIDField
            End Get
            Set
                If (Me.LIDField.Equals(value) <> true) Then
                    Me.LIDField = value
                    Me.RaisePropertyChanged("LID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PID() As String
            Get
                Return Me.PIDField
            End Get
            Set
                ' Identity comparison: a runtime-built string equal in text to the current PID
                ' still raises "PID".
                If (Object.ReferenceEquals(Me.PIDField, value) <> true) Then
                    Me.PIDField = value
                    Me.RaisePropertyChanged("PID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PUID() As System.Guid
            Get
                Return Me.PUIDField
            End Get
            Set
                If (Me.PUIDField.Equals(value) <> true) Then
                    Me.PUIDField = value
                    Me.RaisePropertyChanged("PUID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property eCode() As String
            Get
                Return Me.eCodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.eCodeField, value) <> true) Then
                    Me.eCodeField = value
                    Me.RaisePropertyChanged("eCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property g() As System.Guid()
            Get
                Return Me.gField
            End Get
            Set
                ' Only assigning a different array notifies; edits to elements of the shared array
                ' do not.
                If (Object.ReferenceEquals(Me.gField, value) <> true) Then
                    Me.gField = value
                    Me.RaisePropertyChanged("g")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property header() As Integer
            Get
                Return Me.headerField
            End Get
            Set
                If (Me.headerField.Equals(value) <> true) Then
                    Me.headerField = value
                    Me.RaisePropertyChanged("header")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property l() As Long()
            Get
                Return Me.lField
            End Get
            Set
                If (Object.ReferenceEquals(Me.lField, value) <> true) Then
                    Me.lField = value
                    Me.RaisePropertyChanged("l")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pKey() As String
            Get
                Return Me.pKeyField
            End Get
            Set
                If (Object.ReferenceEquals(Me.pKeyField, value) <> true) Then
                    Me.pKeyField = value
                    Me.RaisePropertyChanged("pKey")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property s() As String()
            Get
                Return Me.sField
            End Get
            Set
                If (Object.ReferenceEquals(Me.sField, value) <> true) Then
                    Me.sField = value
                    Me.RaisePropertyChanged("s")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers run synchronously on the setter's thread, as in the fullc classes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent is a no-op with no subscribers; the name must match the property exactly.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Wire-compatible twin of fullc.Result_Details: same contract name, namespace and members. No
    ''' proxy in this namespace returns it, so replies from clientIClient arrive as the fullc type.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Result_Details", [Namespace]:="http://schemas.datacontract.org/2004/07/wcfPulsar"),  _
     System.SerializableAttribute()>  _
    Public Class Result_Details
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' False when the reply omits it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Login_FailedField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ResultField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Login_Failed() As Boolean
            Get
                Return Me.Login_FailedField
            End Get
            Set
                If (Me.Login_FailedField.Equals(value) <> true) Then
                    Me.Login_FailedField = value
                    Me.RaisePropertyChanged("Login_Failed")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Result() As String
            Get
                Return Me.ResultField
            End Get
            Set
                ' Reference comparison, as in the fullc copy.
                If (Object.ReferenceEquals(Me.ResultField, value) <> true) Then
                    Me.ResultField = value
                    Me.RaisePropertyChanged("Result")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
