Option Strict On
Option Explicit On

Namespace com.pulsar.reporting
    
    ''' <summary>
    ''' Request body for Send_Data. It has eleven data members, each written under its property
    ''' name. OptionalField on the fields lets binary deserialization of a stream missing any of
    ''' them leave that field at its default.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Submit_Details", [Namespace]:="http://schemas.datacontract.org/2004/07/wcfPulsar"),  _
     System.SerializableAttribute()>  _
    Public Class Submit_Details
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Retains members the other side sent that are not declared here, for the next send.
        ''' Binary serialization skips it.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Long fields start at 0, so a DID that was never set is sent as 0, the same as an
        ''' explicit 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LIDField As Long
        
        ''' <summary>
        ''' String fields start as Nothing until assigned.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PIDField As String
        
        ''' <summary>
        ''' A Guid field starts as Guid.Empty when never assigned.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PUIDField As System.Guid
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private eCodeField As String
        
        ''' <summary>
        ''' Stays Nothing until assigned, as do the other two array fields.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gField() As System.Guid
        
        ''' <summary>
        ''' Starts at 0, like the long fields.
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
        ''' Set by the serializer when reading and written back when sending; it is not a data
        ''' member itself.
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
        ''' No member gives an Order, so DataContractSerializer writes them sorted ordinally by
        ''' name: DID, EID, LID, PID, PUID, eCode, g, header, l, pKey, s. Uppercase names come
        ''' before lowercase ones.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DID() As Long
            Get
                Return Me.DIDField
            End Get
            Set
                ' Value comparison. On a new object, DID = 0 raises nothing, and DID = 5 stores 5
                ' and raises one event.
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
                ' Reference comparison. A copy of the current string with the same text still
                ' counts as a change.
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
                ' Guid.Equals compares the whole value. Assigning Guid.Empty to a new instance
                ' raises nothing, while assigning a newly generated Guid raises one event.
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
                ' The array is compared by reference. Changing g(0) in place raises nothing; only
                ' assigning a different array does, even one holding the same elements.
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
                ' Value comparison, as for the long members: 0 on a new object raises nothing.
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
                ' Same rule as g: mutating elements of the current array raises no event.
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
                ' Reference comparison. Assigning Nothing over a field that is already Nothing
                ' raises nothing.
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
                ' Same reference rule as the other arrays: only a new array instance triggers the
                ' event.
                If (Object.ReferenceEquals(Me.sField, value) <> true) Then
                    Me.sField = value
                    Me.RaisePropertyChanged("s")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' No subscribers means RaiseEvent does nothing, so no null check is needed. The name must
        ''' match the property literally for listeners to react.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Same contract name and namespace as the primary namespace's Result_Details, so the XML is
    ''' identical, but it is a separate .NET type.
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
        
        ''' <summary>
        ''' With no Name, the wire element is called Login_Failed, matching the other
        ''' Result_Details.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Login_Failed() As Boolean
            Get
                Return Me.Login_FailedField
            End Get
            Set
                ' Value comparison: assigning the current value again raises nothing.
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
                ' Reference comparison: equal text held in a different string object still raises
                ' the event.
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
    ''' Lets a ChannelFactory channel for this contract be called and also opened, closed or
    ''' aborted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Interface IService1Channel
        Inherits WelroTra.com.pulsar.reporting.IService1, System.ServiceModel.IClientChannel
    End Interface
    
    ''' <summary>
    ''' Offers only Send_Data, which is synchronous and goes through ClientBase.Channel, opened on
    ''' first use. Once a call fails with a communication error, this instance cannot be reused.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class Service1Client
        Inherits System.ServiceModel.ClientBase(Of WelroTra.com.pulsar.reporting.IService1)
        Implements WelroTra.com.pulsar.reporting.IService1
        
        ''' <summary>
        ''' Uses the single configured endpoint for this contract.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' No configuration is read; the binding and address come from the caller.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Token and x go into one request. x is serialized at call time with all eleven members
        ''' plus any extension data. The reply is a new Result_Details built from the response.
        ''' </summary>
        Public Function Send_Data(ByVal Token As System.Guid, ByVal x As WelroTra.com.pulsar.reporting.Submit_Details) As WelroTra.com.pulsar.reporting.Result_Details Implements WelroTra.com.pulsar.reporting.IService1.Send_Data
            Return MyBase.Channel.Send_Data(Token, x)
        End Function
    End Class
End Namespace
