' Declares the client side of a remote service: Status_Detail, a data contract that carries one
' integer status and reports changes to it, and Service1Client, a proxy whose methods each pass
' their arguments straight to the channel that ClientBase keeps for the IService1 contract.
' Replies come back as whatever the channel deserializes: a number, a Boolean, a byte array or a
' Status_Detail. Each operation has a blocking form and a Task form, and both use the same
' channel. The Option lines require every variable to be declared and every narrowing conversion
' to be written out.
Option Strict On
Option Explicit On


Namespace com.pulsar.connect


    ''' <summary>
    ''' Serialized under the contract name and namespace in this attribute, which must match the
    ''' service's, or Status silently keeps its default. Serializable also opens the fields to
    ''' field-based formatters, and DebuggerStepThrough makes the debugger step over these members.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/wcfPulsarConnect", Name:="Status_Detail"), _
     System.SerializableAttribute()> _
    Public Class Status_Detail
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds reply elements this class does not declare, so they are written back if the object
        ''' is sent again; NonSerialized keeps it out of field-based formatting.
        ''' </summary>
        <System.NonSerializedAttribute()> Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' OptionalField lets an older field-based stream without this field deserialize, leaving
        ''' 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> Private StatusField As Integer

        <Global.System.ComponentModel.BrowsableAttribute(False)> _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' DataMember puts the property on the wire, so deserialization writes through this setter.
        ''' A fresh object has no subscribers yet, so no event fires then.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Status() As Integer
            Get
                Return Me.StatusField
            End Get
            Set(ByVal value As Integer)
                ' Integers compare by value. Setting 3 over 3 does nothing, while 3 to 4 stores 4
                ' and raises PropertyChanged with the exact name bindings listen for.
                If (Me.StatusField.Equals(value) <> True) Then
                    Me.StatusField = value
                    Me.RaisePropertyChanged("Status")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the event's backing delegate into a local first means a handler removed on
            ' another thread between the test and the call cannot cause a NullReferenceException.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' ClientBase owns the channel and opens it on first use. Every method below forwards to it
    ''' unchanged, so argument checks and errors come from the service and the transport.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
    Public Class Service1Client
        Inherits System.ServiceModel.ClientBase(Of WelroTra.com.pulsar.connect.IService1)
        Implements WelroTra.com.pulsar.connect.IService1

        ''' <summary>
        ''' Uses the endpoint configured for IService1 in the application configuration;
        ''' construction throws if none or several are found.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub

        ''' <summary>
        ''' Keeps the named entry's binding but sends to remoteAddress instead of the configured
        ''' address.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        ''' <summary>
        ''' Needs no configuration: the binding and the address are given in code.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Blocks until the reply arrives or the binding's timeout passes. Service faults and
        ''' transport failures surface here as exceptions, after which the channel may be faulted
        ''' and the client must be replaced.
        ''' </summary>
        Public Function Lookup__By_Number(ByVal lcode As String, ByVal phonenumber As String) As Byte() Implements WelroTra.com.pulsar.connect.IService1.Lookup__By_Number
            Return MyBase.Channel.Lookup__By_Number(lcode, phonenumber)
        End Function

        ''' <summary>
        ''' Returns a Task at once; any failure is rethrown when the Task is awaited, not here.
        ''' </summary>
        Public Function Lookup__By_NumberAsync(ByVal lcode As String, ByVal phonenumber As String) As System.Threading.Tasks.Task(Of Byte()) Implements WelroTra.com.pulsar.connect.IService1.Lookup__By_NumberAsync
            Return MyBase.Channel.Lookup__By_NumberAsync(lcode, phonenumber)
        End Function

        Public Function Check_Status(ByVal sCall_id As String) As Integer Implements WelroTra.com.pulsar.connect.IService1.Check_Status
            Return MyBase.Channel.Check_Status(sCall_id)
        End Function

        Public Function Check_StatusAsync(ByVal sCall_id As String) As System.Threading.Tasks.Task(Of Integer) Implements WelroTra.com.pulsar.connect.IService1.Check_StatusAsync
            Return MyBase.Channel.Check_StatusAsync(sCall_id)
        End Function

        Public Function Fetch_Pictures(ByVal sCall_id As String) As Byte() Implements WelroTra.com.pulsar.connect.IService1.Fetch_Pictures
            Return MyBase.Channel.Fetch_Pictures(sCall_id)
        End Function

        Public Function Fetch_PicturesAsync(ByVal sCall_id As String) As System.Threading.Tasks.Task(Of Byte()) Implements WelroTra.com.pulsar.connect.IService1.Fetch_PicturesAsync
            Return MyBase.Channel.Fetch_PicturesAsync(sCall_id)
        End Function

        Public Function Fetch_Quote(ByVal sCall_id As String) As Byte() Implements WelroTra.com.pulsar.connect.IService1.Fetch_Quote
            Return MyBase.Channel.Fetch_Quote(sCall_id)
        End Function

        Public Function Fetch_QuoteAsync(ByVal sCall_id As String) As System.Threading.Tasks.Task(Of Byte()) Implements WelroTra.com.pulsar.connect.IService1.Fetch_QuoteAsync
            Return MyBase.Channel.Fetch_QuoteAsync(sCall_id)
        End Function

        ''' <summary>
        ''' Status_Detail wraps the status; its Status stays 0 if the reply omits that element.
        ''' </summary>
        Public Function Check_Status_v2(ByVal sCall_id As String) As Status_Detail Implements WelroTra.com.pulsar.connect.IService1.Check_Status_v2
            Return MyBase.Channel.Check_Status_v2(sCall_id)
        End Function

        Public Function Check_Status_v2Async(ByVal sCall_id As String) As System.Threading.Tasks.Task(Of Status_Detail) Implements WelroTra.com.pulsar.connect.IService1.Check_Status_v2Async
            Return MyBase.Channel.Check_Status_v2Async(sCall_id)
        End Function

        Public Sub Questions_Results(ByVal scode As String, ByVal s As String) Implements WelroTra.com.pulsar.connect.IService1.Questions_Results
            MyBase.Channel.Questions_Results(scode, s)
        End Sub

        Public Function Questions_ResultsAsync(ByVal scode As String, ByVal s As String) As System.Threading.Tasks.Task Implements WelroTra.com.pulsar.connect.IService1.Questions_ResultsAsync
            Return MyBase.Channel.Questions_ResultsAsync(scode, s)
        End Function

        ''' <summary>
        ''' Arguments go in this order and the service's Boolean comes back unchanged.
        ''' </summary>
        Public Function SMS_Log(ByVal smcode As String, ByVal data As String, ByVal target As String, ByVal MA_ID As Long, ByVal Call_UID As System.Guid, ByVal Loc_ID As Long) As Boolean Implements WelroTra.com.pulsar.connect.IService1.SMS_Log
            Return MyBase.Channel.SMS_Log(smcode, data, target, MA_ID, Call_UID, Loc_ID)
        End Function

        Public Function SMS_LogAsync(ByVal smcode As String, ByVal data As String, ByVal target As String, ByVal MA_ID As Long, ByVal Call_UID As System.Guid, ByVal Loc_ID As Long) As System.Threading.Tasks.Task(Of Boolean) Implements WelroTra.com.pulsar.connect.IService1.SMS_LogAsync
            Return MyBase.Channel.SMS_LogAsync(smcode, data, target, MA_ID, Call_UID, Loc_ID)
        End Function

    End Class

End Namespace
