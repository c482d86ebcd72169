Option Strict On
Option Explicit On

Namespace com.pulsar.full
    
    ''' <summary>
    ''' Token_Result is matched to incoming data by the Name and Namespace in DataContractAttribute,
    ''' not by the class name. The class can be renamed safely only if those two strings stay the
    ''' same.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Token_Result", [Namespace]:="http://schemas.datacontract.org/2004/07/wcfPulsar"),  _
     System.SerializableAttribute()>  _
    Public Class Token_Result
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps the extension data out of the formatter path that
        ''' SerializableAttribute enables. The data contract serializer still uses this field
        ''' through ExtensionData.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets the Serializable path read a stream that lacks this member, leaving
        ''' the Date at its default value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GMT_ExpiredField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MA_IDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TokenField As System.Guid
        
        ''' <summary>
        ''' ExtensionData holds any incoming elements that have no matching member here. They are
        ''' written back out when this object is serialized again. Browsable(False) hides it from
        ''' property grids.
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
        ''' The setter stores the value and raises PropertyChanged only when the value differs.
        ''' Date.Equals compares ticks and ignores Kind, so assigning the same instant with a
        ''' different Kind changes nothing and raises no event.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GMT_Expired() As Date
            Get
                Return Me.GMT_ExpiredField
            End Get
            Set
                If (Me.GMT_ExpiredField.Equals(value) <> true) Then
                    Me.GMT_ExpiredField = value
                    Me.RaisePropertyChanged("GMT_Expired")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning an equal Long is ignored, so handlers fire only on a real change to MA_ID.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property MA_ID() As Long
            Get
                Return Me.MA_IDField
            End Get
            Set
                If (Me.MA_IDField.Equals(value) <> true) Then
                    Me.MA_IDField = value
                    Me.RaisePropertyChanged("MA_ID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Guid.Equals compares by value, so setting an identical Guid raises no PropertyChanged
        ''' event.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Token() As System.Guid
            Get
                Return Me.TokenField
            End Get
            Set
                If (Me.TokenField.Equals(value) <> true) Then
                    Me.TokenField = value
                    Me.RaisePropertyChanged("Token")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' PropertyChanged reports which of GMT_Expired, MA_ID or Token changed. The name passed is
        ''' the property name, not the backing field name.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so no null check is needed. It is
        ''' Protected so derived classes can report their own properties the same way.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' clientIChannel joins clientI with IClientChannel, so one channel reference can make the
    ''' calls and manage the channel's lifetime.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Interface clientIChannel
        Inherits WelroTra.com.pulsar.full.clientI, System.ServiceModel.IClientChannel
    End Interface
    
    ''' <summary>
    ''' Each member of clientIClient forwards its arguments unchanged to MyBase.Channel and returns
    ''' the reply as received. No member adds checks or caching, so behaviour on bad input is
    ''' whatever the service does.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class clientIClient
        Inherits System.ServiceModel.ClientBase(Of WelroTra.com.pulsar.full.clientI)
        Implements WelroTra.com.pulsar.full.clientI
        
        ''' <summary>
        ''' The parameterless form uses the single configured endpoint for clientI. ClientBase
        ''' throws if there are none or several.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' The string address replaces the configured one, while the binding still comes from the
        ''' named endpoint.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' This overload takes binding and address from the caller and needs no configuration
        ''' entry.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Connect sends no arguments and returns the service's String reply.
        ''' </summary>
        Public Function Connect() As String Implements WelroTra.com.pulsar.full.clientI.Connect
            Return MyBase.Channel.Connect()
        End Function
        
        ''' <summary>
        ''' Login__Secure sends lCode together with a Byte array and returns a Byte array. The bytes
        ''' pass through without being read or changed here.
        ''' </summary>
        Public Function Login__Secure(ByVal lCode As String, ByVal cb() As Byte) As Byte() Implements WelroTra.com.pulsar.full.clientI.Login__Secure
            Return MyBase.Channel.Login__Secure(lCode, cb)
        End Function
        
        ''' <summary>
        ''' Accounting, Reporting, Settings, Personnel, Active, Advanced and Email_Action all share
        ''' one shape: a Submit_Details goes in and a Result_Details comes back. Only the operation
        ''' invoked differs.
        ''' </summary>
        Public Function Accounting(ByVal x As WelroTra.com.pulsar.full.Submit_Details) As WelroTra.com.pulsar.full.Result_Details Implements WelroTra.com.pulsar.full.clientI.Accounting
            Return MyBase.Channel.Accounting(x)
        End Function
        
        Public Function Reporting(ByVal x As WelroTra.com.pulsar.full.Submit_Details) As WelroTra.com.pulsar.full.Result_Details Implements WelroTra.com.pulsar.full.clientI.Reporting
            Return MyBase.Channel.Reporting(x)
        End Function
        
        ''' <summary>
        ''' LogOff returns nothing and passes lCode and the three Long ids to the service as given.
        ''' </summary>
        Public Sub LogOff(ByVal lCode As String, ByVal pid As Long, ByVal did As Long, ByVal mid As Long) Implements WelroTra.com.pulsar.full.clientI.LogOff
            MyBase.Channel.LogOff(lCode, pid, did, mid)
        End Sub
        
        Public Function Settings(ByVal x As WelroTra.com.pulsar.full.Submit_Details) As WelroTra.com.pulsar.full.Result_Details Implements WelroTra.com.pulsar.full.clientI.Settings
            Return MyBase.Channel.Settings(x)
        End Function
        
        Public Function Personnel(ByVal x As WelroTra.com.pulsar.full.Submit_Details) As WelroTra.com.pulsar.full.Result_Details Implements WelroTra.com.pulsar.full.clientI.Personnel
            Return MyBase.Channel.Personnel(x)
        End Function
        
        Public Function Active(ByVal x As WelroTra.com.pulsar.full.Submit_Details) As WelroTra.com.pulsar.full.Result_Details Implements WelroTra.com.pulsar.full.clientI.Active
            Return MyBase.Channel.Active(x)
        End Function
        
        Public Function Advanced(ByVal x As WelroTra.com.pulsar.full.Submit_Details) As WelroTra.com.pulsar.full.Result_Details Implements WelroTra.com.pulsar.full.clientI.Advanced
            Return MyBase.Channel.Advanced(x)
        End Function
        
        Public Function Email_Action(ByVal x As WelroTra.com.pulsar.full.Submit_Details) As WelroTra.com.pulsar.full.Result_Details Implements WelroTra.com.pulsar.full.clientI.Email_Action
            Return MyBase.Channel.Email_Action(x)
        End Function
        
        ''' <summary>
        ''' Global_Check sends only a Guid and returns a String.
        ''' </summary>
        Public Function Global_Check(ByVal x As System.Guid) As String Implements WelroTra.com.pulsar.full.clientI.Global_Check
            Return MyBase.Channel.Global_Check(x)
        End Function
        
        ''' <summary>
        ''' Submit sends three arrays, s, l and g, next to the scalar values. They are passed as
        ''' given, so the client does not check their lengths against one another or for Nothing.
        ''' </summary>
        Public Function Submit(ByVal token As System.Guid, ByVal ma_id As Long, ByVal header As Integer, ByVal section As Integer, ByVal pageid As Long, ByVal s() As String, ByVal l() As Long, ByVal g() As System.Guid) As WelroTra.com.pulsar.full.Result_Details Implements WelroTra.com.pulsar.full.clientI.Submit
            Return MyBase.Channel.Submit(token, ma_id, header, section, pageid, s, l, g)
        End Function
        
        ''' <summary>
        ''' Register_Token returns a Token_Result with Token, MA_ID and GMT_Expired set from the
        ''' service's reply. Its PropertyChanged handlers start empty on the new object.
        ''' </summary>
        Public Function Register_Token(ByVal token As System.Guid, ByVal rCode As String) As WelroTra.com.pulsar.full.Token_Result Implements WelroTra.com.pulsar.full.clientI.Register_Token
            Return MyBase.Channel.Register_Token(token, rCode)
        End Function
        
        ''' <summary>
        ''' Login__Web has the same parameter and result types as Login__Secure, but calls a
        ''' separate service operation.
        ''' </summary>
        Public Function Login__Web(ByVal lCode As String, ByVal cb() As Byte) As Byte() Implements WelroTra.com.pulsar.full.clientI.Login__Web
            Return MyBase.Channel.Login__Web(lCode, cb)
        End Function
        
        ''' <summary>
        ''' Each _T variant (Active_T, Settings_T, Personnel_T, Reporting_T, Accounting_T,
        ''' Advanced_T) takes a Token Guid in addition to the Submit_Details sent by its counterpart
        ''' without the suffix. It returns the same Result_Details type.
        ''' </summary>
        Public Function Active_T(ByVal Token As System.Guid, ByVal x As WelroTra.com.pulsar.full.Submit_Details) As WelroTra.com.pulsar.full.Result_Details Implements WelroTra.com.pulsar.full.clientI.Active_T
            Return MyBase.Channel.Active_T(Token, x)
        End Function
        
        Public Function Settings_T(ByVal Token As System.Guid, ByVal x As WelroTra.com.pulsar.full.Submit_Details) As WelroTra.com.pulsar.full.Result_Details Implements WelroTra.com.pulsar.full.clientI.Settings_T
            Return MyBase.Channel.Settings_T(Token, x)
        End Function
        
        Public Function Personnel_T(ByVal Token As System.Guid, ByVal x As WelroTra.com.pulsar.full.Submit_Details) As WelroTra.com.pulsar.full.Result_Details Implements WelroTra.com.pulsar.full.clientI.Personnel_T
            Return MyBase.Channel.Personnel_T(Token, x)
        End Function
        
        Public Function Reporting_T(ByVal Token As System.Guid, ByVal x As WelroTra.com.pulsar.full.Submit_Details) As WelroTra.com.pulsar.full.Result_Details Implements WelroTra.com.pulsar.full.clientI.Reporting_T
            Return MyBase.Channel.Reporting_T(Token, x)
        End Function
        
        Public Function Accounting_T(ByVal Token As System.Guid, ByVal x As WelroTra.com.pulsar.full.Submit_Details) As WelroTra.com.pulsar.full.Result_Details Implements WelroTra.com.pulsar.full.clientI.Accounting_T
            Return MyBase.Channel.Accounting_T(Token, x)
        End Function
        
        Public Function Advanced_T(ByVal Token As System.Guid, ByVal x As WelroTra.com.pulsar.full.Submit_Details) As WelroTra.com.pulsar.full.Result_Details Implements WelroTra.com.pulsar.full.clientI.Advanced_T
            Return MyBase.Channel.Advanced_T(Token, x)
        End Function
    End Class
End Namespace
