Option Strict On
Option Explicit On

Namespace com.pulsar.primary
    
    ''' <summary>
    ''' Reply type of the five data operations on clientIClient. The reporting namespace declares a
    ''' class with the same contract name and namespace, so both map to the same XML. They are still
    ''' different .NET types, and one cannot be passed where the other is expected.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Result_Details", [Namespace]:="http://schemas.datacontract.org/2004/07/wcfPulsar"),  _
     System.SerializableAttribute()>  _
    Public Class Result_Details
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds reply members not declared here so they survive a resend. It is excluded from
        ''' binary serialization.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' A binary stream without this field leaves it False instead of failing to load.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Login_FailedField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ResultField As String
        
        ''' <summary>
        ''' DataContractSerializer fills this only when the reply carries undeclared members;
        ''' otherwise it stays Nothing.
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Login_Failed() As Boolean
            Get
                Return Me.Login_FailedField
            End Get
            Set
                ' Value comparison. When a reply sets Login_Failed to False on a new instance, the
                ' field already holds False, so no event is raised.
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
                ' Reference comparison. Assigning a second string object with equal text still
                ' raises PropertyChanged for Result.
                If (Object.ReferenceEquals(Me.ResultField, value) <> true) Then
                    Me.ResultField = value
                    Me.RaisePropertyChanged("Result")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Passes the name through unchanged. A binding listening for "Result" stops updating if
        ''' the property is renamed without changing the literal in its setter.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Contract plus IClientChannel, so a factory-made channel can be used for calls and lifetime
    ''' control through one reference.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Interface clientIChannel
        Inherits WelroTra.com.pulsar.primary.clientI, System.ServiceModel.IClientChannel
    End Interface
    
    ''' <summary>
    ''' Every operation here is synchronous, with no Task variants. Each one blocks on
    ''' ClientBase.Channel, which opens on the first call.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class clientIClient
        Inherits System.ServiceModel.ClientBase(Of WelroTra.com.pulsar.primary.clientI)
        Implements WelroTra.com.pulsar.primary.clientI
        
        ''' <summary>
        ''' Reads the single endpoint configured for the clientI contract; zero or several matches
        ''' make construction fail.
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
        ''' Skips configuration entirely; the binding and address must both be given.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Takes no arguments and returns the service's string reply as received, or Nothing if
        ''' none is sent.
        ''' </summary>
        Public Function Connect() As String Implements WelroTra.com.pulsar.primary.clientI.Connect
            Return MyBase.Channel.Connect()
        End Function
        
        ''' <summary>
        ''' Accounting, Active_Jobs, Location_Settings, Reporting and Personnel share one parameter
        ''' list and reply type, yet each is a separate operation. Calling the wrong name sends the
        ''' same six values to a different operation.
        ''' </summary>
        Public Function Accounting(ByVal eCode As String, ByVal header As Integer, ByVal l1 As Long, ByVal l2 As Long, ByVal s1 As String, ByVal s2 As String) As WelroTra.com.pulsar.primary.Result_Details Implements WelroTra.com.pulsar.primary.clientI.Accounting
            Return MyBase.Channel.Accounting(eCode, header, l1, l2, s1, s2)
        End Function
        
        ''' <summary>
        ''' Byte arrays are carried base64-encoded in the XML message. The returned array is newly
        ''' built from the reply and is never cb itself.
        ''' </summary>
        Public Function Login__Secure(ByVal lCode As String, ByVal cb() As Byte) As Byte() Implements WelroTra.com.pulsar.primary.clientI.Login__Secure
            Return MyBase.Channel.Login__Secure(lCode, cb)
        End Function
        
        Public Function Active_Jobs(ByVal eCode As String, ByVal header As Integer, ByVal l1 As Long, ByVal l2 As Long, ByVal s1 As String, ByVal s2 As String) As WelroTra.com.pulsar.primary.Result_Details Implements WelroTra.com.pulsar.primary.clientI.Active_Jobs
            Return MyBase.Channel.Active_Jobs(eCode, header, l1, l2, s1, s2)
        End Function
        
        Public Function Location_Settings(ByVal eCode As String, ByVal header As Integer, ByVal l1 As Long, ByVal l2 As Long, ByVal s1 As String, ByVal s2 As String) As WelroTra.com.pulsar.primary.Result_Details Implements WelroTra.com.pulsar.primary.clientI.Location_Settings
            Return MyBase.Channel.Location_Settings(eCode, header, l1, l2, s1, s2)
        End Function
        
        ''' <summary>
        ''' This Reporting is an operation of the primary contract. The proxy in the reporting
        ''' namespace sends data through Send_Data instead.
        ''' </summary>
        Public Function Reporting(ByVal eCode As String, ByVal header As Integer, ByVal l1 As Long, ByVal l2 As Long, ByVal s1 As String, ByVal s2 As String) As WelroTra.com.pulsar.primary.Result_Details Implements WelroTra.com.pulsar.primary.clientI.Reporting
            Return MyBase.Channel.Reporting(eCode, header, l1, l2, s1, s2)
        End Function
        
        Public Function Personnel(ByVal eCode As String, ByVal header As Integer, ByVal l1 As Long, ByVal l2 As Long, ByVal s1 As String, ByVal s2 As String) As WelroTra.com.pulsar.primary.Result_Details Implements WelroTra.com.pulsar.primary.clientI.Personnel
            Return MyBase.Channel.Personnel(eCode, header, l1, l2, s1, s2)
        End Function
    End Class
End Namespace
