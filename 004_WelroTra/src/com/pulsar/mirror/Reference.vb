Option Strict On
Option Explicit On

Namespace com.pulsar.mirror
    
    ''' <summary>
    ''' DataContractSerializer matches this type by the contract name and namespace in the
    ''' attribute, not by the class name, so those two strings must agree with the service's schema.
    ''' SerializableAttribute also allows field-based binary serialization of the private fields.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CompositeType", [Namespace]:="http://schemas.datacontract.org/2004/07/wcfMirror"),  _
     System.SerializableAttribute()>  _
    Public Class CompositeType
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Keeps any reply members this type does not declare, so they are written back when the
        ''' same object is sent again. NonSerialized keeps it out of the field-based binary path,
        ''' which stores only the two value fields below.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization accept a stream that lacks this field; the
        ''' field then stays at its default, False, and no error is raised.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BoolValueField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StringValueField As String
        
        ''' <summary>
        ''' DataContractSerializer fills this on read and writes it back on write. It is hidden from
        ''' property grids, and unlike the data members its setter raises no change notification.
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
        ''' With no Name given, the element on the wire is named after the property, so renaming
        ''' BoolValue changes the message and the service would no longer find it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property BoolValue() As Boolean
            Get
                Return Me.BoolValueField
            End Get
            Set
                ' Compared by value. On a new object the field is False, so assigning False raises
                ' nothing; assigning True stores it and raises one event; assigning True again
                ' raises nothing.
                If (Me.BoolValueField.Equals(value) <> true) Then
                    Me.BoolValueField = value
                    Me.RaisePropertyChanged("BoolValue")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property StringValue() As String
            Get
                Return Me.StringValueField
            End Get
            Set
                ' Compared by reference, not by text. A different String instance with the same
                ' characters still counts as a change and raises the event, while assigning
                ' Nothing over Nothing raises nothing.
                If (Object.ReferenceEquals(Me.StringValueField, value) <> true) Then
                    Me.StringValueField = value
                    Me.RaisePropertyChanged("StringValue")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The deserializer sets data members through these setters, but a freshly created object
        ''' has no handlers yet, so only later assignments reach subscribers.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' In VB, RaiseEvent does nothing when there are no subscribers, so no null check is
        ''' needed. Callers pass the property name as a literal string, which must be kept in step
        ''' with any rename.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Joins the service contract with IClientChannel, so one reference from a ChannelFactory can
    ''' make calls and can also open, close or abort the channel.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Interface IService1Channel
        Inherits WelroTra.com.pulsar.mirror.IService1, System.ServiceModel.IClientChannel
    End Interface
    
    ''' <summary>
    ''' Every contract method forwards to ClientBase.Channel, which ClientBase opens on first use.
    ''' After a communication failure the proxy is faulted: further calls fail, Close throws, and
    ''' Abort does not.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class Service1Client
        Inherits System.ServiceModel.ClientBase(Of WelroTra.com.pulsar.mirror.IService1)
        Implements WelroTra.com.pulsar.mirror.IService1
        
        ''' <summary>
        ''' Uses the one client endpoint configured for this contract. Construction fails if
        ''' configuration holds none or more than one such endpoint.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Binding and behaviors come from the named endpoint, but messages go to the given address
        ''' string, which is parsed as a URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration at all, because the caller supplies both the binding and the
        ''' address.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Blocks until the reply arrives or the binding's send timeout expires. A fault returned
        ''' by the service surfaces here as a FaultException.
        ''' </summary>
        Public Function GetData(ByVal value As Integer) As String Implements WelroTra.com.pulsar.mirror.IService1.GetData
            Return MyBase.Channel.GetData(value)
        End Function
        
        ''' <summary>
        ''' Returns a task at once. Timeouts and faults show up when the task is awaited, not at
        ''' this call.
        ''' </summary>
        Public Function GetDataAsync(ByVal value As Integer) As System.Threading.Tasks.Task(Of String) Implements WelroTra.com.pulsar.mirror.IService1.GetDataAsync
            Return MyBase.Channel.GetDataAsync(value)
        End Function
        
        ''' <summary>
        ''' The reply is deserialized into a new CompositeType instance; the composite argument is
        ''' not updated by the call.
        ''' </summary>
        Public Function GetDataUsingDataContract(ByVal composite As WelroTra.com.pulsar.mirror.CompositeType) As WelroTra.com.pulsar.mirror.CompositeType Implements WelroTra.com.pulsar.mirror.IService1.GetDataUsingDataContract
            Return MyBase.Channel.GetDataUsingDataContract(composite)
        End Function
        
        Public Function GetDataUsingDataContractAsync(ByVal composite As WelroTra.com.pulsar.mirror.CompositeType) As System.Threading.Tasks.Task(Of WelroTra.com.pulsar.mirror.CompositeType) Implements WelroTra.com.pulsar.mirror.IService1.GetDataUsingDataContractAsync
            Return MyBase.Channel.GetDataUsingDataContractAsync(composite)
        End Function
        
        Public Function PokePoke(ByVal id As String) As String Implements WelroTra.com.pulsar.mirror.IService1.PokePoke
            Return MyBase.Channel.PokePoke(id)
        End Function
        
        Public Function PokePokeAsync(ByVal id As String) As System.Threading.Tasks.Task(Of String) Implements WelroTra.com.pulsar.mirror.IService1.PokePokeAsync
            Return MyBase.Channel.PokePokeAsync(id)
        End Function
        
        ''' <summary>
        ''' The three arrays are serialized into the request when the call runs, so changing their
        ''' elements after a synchronous call returns does not reach the service.
        ''' </summary>
        Public Function Exec(ByVal id As String, ByVal header As Integer, ByVal l() As Long, ByVal g() As System.Guid, ByVal s() As String) As String Implements WelroTra.com.pulsar.mirror.IService1.Exec
            Return MyBase.Channel.Exec(id, header, l, g, s)
        End Function
        
        Public Function ExecAsync(ByVal id As String, ByVal header As Integer, ByVal l() As Long, ByVal g() As System.Guid, ByVal s() As String) As System.Threading.Tasks.Task(Of String) Implements WelroTra.com.pulsar.mirror.IService1.ExecAsync
            Return MyBase.Channel.ExecAsync(id, header, l, g, s)
        End Function
    End Class
End Namespace
