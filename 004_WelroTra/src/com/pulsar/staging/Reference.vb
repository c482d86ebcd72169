' Declares the staging service's records and proxy under the same data contract names and
' namespace as the calvoza records. The XML each side produces has the same shape, while the .NET
' types stay distinct. A call flows from a clientIClient method into the ClientBase channel, which
' serializes the Submit_Details argument and returns a deserialized Result_Details. This client
' exposes eleven operations and has no Submit, Register_Token, Login__Web or _T calls. This file
' declares no Token_Result.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace com.pulsar.staging
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Submit_Details", [Namespace]:="http://schemas.datacontract.org/2004/07/wcfPulsar"),  _
     System.SerializableAttribute()>  _
    Partial Public Class Submit_Details
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Receives elements the staging contract does not declare. Because the calvoza record
        ''' shares the contract name and namespace, members one side has and the other lacks land
        ''' here instead of failing deserialization.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization accept a stream without this field, leaving 0.
        ''' The same rule applies to every field below that carries the attribute.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LIDField As Long
        
        ''' <summary>
        ''' PID is a String, unlike the Long IDs and the Long pid that LogOff takes.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PIDField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PUIDField As System.Guid
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private eCodeField As String
        
        ''' <summary>
        ''' g, l and s start as Nothing and are sent as nil elements when never assigned, not as
        ''' empty arrays.
        ''' </summary>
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
        
        ''' <summary>
        ''' The serializer fills this with undeclared incoming members and writes them back out.
        ''' Clearing it drops them. The setter has no change check and raises no event.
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
        ''' The wire element name comes from the property name. Renaming it breaks matching with the
        ''' service and with the calvoza record of the same contract.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DID() As Long
            Get
                Return Me.DIDField
            End Get
            Set
                ' Value comparison: setting DID to its current value, for example 3 over 3, raises
                ' nothing, while 4 over 3 stores it and raises "DID".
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
                ' Reference comparison: a different string instance with equal text still raises
                ' PropertyChanged, while Nothing over Nothing does not.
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
                ' Only assigning a different array or Nothing raises the event. Editing elements
                ' of the returned array in place changes this record silently.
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
                ' header is an Integer compared by value and is 0 when never set.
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
        ''' Handlers run synchronously inside the property setter.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent with no handlers attached does nothing, so setting properties before
            ' subscribing neither notifies nor throws.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Result_Details", [Namespace]:="http://schemas.datacontract.org/2004/07/wcfPulsar"),  _
     System.SerializableAttribute()>  _
    Partial Public Class Result_Details
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Stays False when the reply omits Login_Failed, so False cannot tell absence from an
        ''' explicit False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Login_FailedField As Boolean
        
        ''' <summary>
        ''' Stays Nothing when the reply omits Result.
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
                ' Compared by reference, so a new string instance with the same text still raises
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
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Partial Public Class clientIClient
        Inherits System.ServiceModel.ClientBase(Of WelroTra.com.pulsar.staging.clientI)
        Implements WelroTra.com.pulsar.staging.clientI
        
        ''' <summary>
        ''' Uses the single configured endpoint for this namespace's clientI contract. Construction
        ''' fails if the configuration has none or several.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps the named endpoint's binding but sends to remoteAddress.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' The binding and address are given in code, so no configuration entry is needed.
            MyBase.New(binding, remoteAddress)
        End Sub
        
        Public Function Connect() As String Implements WelroTra.com.pulsar.staging.clientI.Connect
            ' Each method forwards to Channel, opened on first use. Faults and transport errors
            ' come back as exceptions, and a faulted client must be aborted and replaced.
            Return MyBase.Channel.Connect
        End Function
        
        Public Function Login__Secure(ByVal lCode As String, ByVal cb() As Byte) As Byte() Implements WelroTra.com.pulsar.staging.clientI.Login__Secure
            ' Bytes pass through unchanged in both directions, with no checking here.
            Return MyBase.Channel.Login__Secure(lCode, cb)
        End Function
        
        ''' <summary>
        ''' Takes this namespace's Submit_Details. The same-named type in com.calvoza.full is a
        ''' different .NET type and will not compile here.
        ''' </summary>
        Public Function Accounting(ByVal x As WelroTra.com.pulsar.staging.Submit_Details) As WelroTra.com.pulsar.staging.Result_Details Implements WelroTra.com.pulsar.staging.clientI.Accounting
            Return MyBase.Channel.Accounting(x)
        End Function
        
        Public Function Reporting(ByVal x As WelroTra.com.pulsar.staging.Submit_Details) As WelroTra.com.pulsar.staging.Result_Details Implements WelroTra.com.pulsar.staging.clientI.Reporting
            ' Reporting, Settings, Personnel, Active, Advanced and Email_Action share Accounting's
            ' shape: a Submit_Details in and a Result_Details out, differing only in the operation
            ' invoked.
            Return MyBase.Channel.Reporting(x)
        End Function
        
        Public Sub LogOff(ByVal lCode As String, ByVal pid As Long, ByVal did As Long, ByVal mid As Long) Implements WelroTra.com.pulsar.staging.clientI.LogOff
            ' There is no reply value. pid is a Long while Submit_Details.PID is a String, so an
            ' explicit conversion is needed under Option Strict.
            MyBase.Channel.LogOff(lCode, pid, did, mid)
        End Sub
        
        Public Function Settings(ByVal x As WelroTra.com.pulsar.staging.Submit_Details) As WelroTra.com.pulsar.staging.Result_Details Implements WelroTra.com.pulsar.staging.clientI.Settings
            Return MyBase.Channel.Settings(x)
        End Function
        
        Public Function Personnel(ByVal x As WelroTra.com.pulsar.staging.Submit_Details) As WelroTra.com.pulsar.staging.Result_Details Implements WelroTra.com.pulsar.staging.clientI.Personnel
            Return MyBase.Channel.Personnel(x)
        End Function
        
        Public Function Active(ByVal x As WelroTra.com.pulsar.staging.Submit_Details) As WelroTra.com.pulsar.staging.Result_Details Implements WelroTra.com.pulsar.staging.clientI.Active
            Return MyBase.Channel.Active(x)
        End Function
        
        Public Function Advanced(ByVal x As WelroTra.com.pulsar.staging.Submit_Details) As WelroTra.com.pulsar.staging.Result_Details Implements WelroTra.com.pulsar.staging.clientI.Advanced
            Return MyBase.Channel.Advanced(x)
        End Function
        
        Public Function Email_Action(ByVal x As WelroTra.com.pulsar.staging.Submit_Details) As WelroTra.com.pulsar.staging.Result_Details Implements WelroTra.com.pulsar.staging.clientI.Email_Action
            Return MyBase.Channel.Email_Action(x)
        End Function
        
        Public Function Global_Check(ByVal x As System.Guid) As String Implements WelroTra.com.pulsar.staging.clientI.Global_Check
            ' Takes a bare Guid rather than a record and returns the reply as a String.
            Return MyBase.Channel.Global_Check(x)
        End Function
    End Class
End Namespace
