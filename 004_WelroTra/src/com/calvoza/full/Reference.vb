' Declares the request and reply records and the proxy used to call the calvoza service over WCF.
' A caller fills a Submit_Details, or passes loose arguments as Submit does, and calls a
' clientIClient method. That method hands the call to the ClientBase channel, which serializes the
' record by its data contract name and namespace and returns a deserialized Result_Details or
' Token_Result. Each record raises PropertyChanged from its setters when a value changes, and
' keeps incoming members it does not declare in ExtensionData. One client instance owns one
' channel, so every call made through it shares that channel's open, faulted or closed state.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace com.calvoza.full
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Submit_Details", [Namespace]:="http://schemas.datacontract.org/2004/07/wcfPulsar"),  _
     System.SerializableAttribute()>  _
    Partial Public Class Submit_Details
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Request record for the calvoza client. Its contract name and namespace match the staging
        ''' Submit_Details, so both are the same on the wire. In .NET they are separate types, and
        ''' moving data between them means copying each member.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization under SerializableAttribute accept a stream
        ''' that lacks this field instead of failing, leaving it at its default of 0. The same holds
        ''' for every field below that carries the attribute.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EIDField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LIDField As Long
        
        ''' <summary>
        ''' PID is a String while DID, EID and LID are Long, so under Option Strict a value cannot
        ''' move between PID and the numeric IDs without an explicit conversion.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PIDField As String
        
        ''' <summary>
        ''' Guid is a value type, so PUID is never Nothing even when it was never set, and its
        ''' setter compares by value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PUIDField As System.Guid
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private eCodeField As String
        
        ''' <summary>
        ''' The array fields g, l and s start as Nothing. A record whose array was never assigned is
        ''' sent with a nil element for it, not an empty array.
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
        ''' DataContractSerializer fills this during deserialization with any elements the contract
        ''' does not declare, and writes them out again when the same object is serialized.
        ''' Replacing or clearing it drops those members. Unlike the data members, its setter has no
        ''' equality check and raises no PropertyChanged. Browsable(false) hides it from property
        ''' grids.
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
        ''' DataMember without a Name takes the property name, so the wire element is DID. Renaming
        ''' this property, or any data member below, changes the contract the service sees.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DID() As Long
            Get
                Return Me.DIDField
            End Get
            Set
                ' Long.Equals compares values. Setting DID to 7 when it already holds 7 leaves the
                ' field alone and raises nothing, while setting 8 stores it and raises
                ' PropertyChanged with "DID".
                If (Me.DIDField.Equals(value) <> true) Then
                    Me.DIDField = value
                    ' The string passed must match the property name exactly, because
                    ' PropertyChanged listeners identify the changed property by it.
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
                ' Strings are compared by reference, not by text. Assigning a separate string
                ' instance with the same characters still stores it and raises PropertyChanged,
                ' while assigning Nothing over Nothing raises nothing.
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
                ' Guid.Equals compares the full value, so assigning an equal Guid raises no event.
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
                ' Arrays are compared by reference, so changing an element in place, as in g(0) =
                ' x, raises no event. Only assigning a different array or Nothing does. The getter
                ' returns the stored array itself, so a caller that edits it changes this record's
                ' data.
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
                ' header follows the same value rule as the Long members and is 0 when never set.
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
                ' pKey follows the same reference rule as PID: only a different string instance or
                ' Nothing raises the event.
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
        ''' Handlers run synchronously inside the setter that raised them, before the new value's
        ''' assignment call returns to the caller.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so a record filled before
            ' anyone subscribes neither notifies nor throws. Each change allocates a new
            ' PropertyChangedEventArgs.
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
        
        ''' <summary>
        ''' Reply record returned by most calvoza calls, including Submit and the _T variants.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' If a reply carries no Login_Failed element, this stays False. A False value therefore
        ''' does not show the element was present.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Login_FailedField As Boolean
        
        ''' <summary>
        ''' Result stays Nothing when the reply omits it, so callers reading Result must allow for
        ''' Nothing.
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
                ' Boolean.Equals compares values, so only a real flip between True and False
                ' raises the event.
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
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Token_Result", [Namespace]:="http://schemas.datacontract.org/2004/07/wcfPulsar"),  _
     System.SerializableAttribute()>  _
    Partial Public Class Token_Result
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' As in the other records, this holds unknown members of a deserialized Token_Result, and
        ''' NonSerialized keeps it out of binary serialization.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Date defaults to Date.MinValue when the reply lacks this element.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GMT_ExpiredField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MA_IDField As Long
        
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
                ' Date.Equals compares ticks only and ignores Kind. Replacing a UTC value with a
                ' Local value of the same ticks raises no event, even though the two name
                ' different instants.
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
                ' Token is a Guid compared by value, so resetting it to the same Guid raises
                ' nothing.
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
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Partial Public Class clientIClient
        Inherits System.ServiceModel.ClientBase(Of WelroTra.com.calvoza.full.clientI)
        Implements WelroTra.com.calvoza.full.clientI
        
        ''' <summary>
        ''' Uses the single endpoint in the configuration file whose contract is this client's
        ''' clientI. Construction fails when the file has none or more than one such endpoint.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes the binding and behaviors from the named endpoint, but sends to remoteAddress
        ''' instead of the configured address.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' Needs no configuration file, because the caller supplies both binding and address in
            ' code.
            MyBase.New(binding, remoteAddress)
        End Sub
        
        Public Function Connect() As String Implements WelroTra.com.calvoza.full.clientI.Connect
            ' Every method below forwards straight to Channel, which ClientBase opens on first
            ' use. A service fault or transport error surfaces as an exception from the call.
            ' After a transport failure the client is faulted and must be aborted and replaced
            ' rather than reused.
            Return MyBase.Channel.Connect
        End Function
        
        Public Function Login__Secure(ByVal lCode As String, ByVal cb() As Byte) As Byte() Implements WelroTra.com.calvoza.full.clientI.Login__Secure
            ' The code and byte array go out as given, and the service's bytes come back
            ' unchanged. No encoding or checking happens here.
            Return MyBase.Channel.Login__Secure(lCode, cb)
        End Function
        
        ''' <summary>
        ''' Takes the calvoza Submit_Details, and the staging type of the same name is not accepted.
        ''' </summary>
        Public Function Accounting(ByVal x As WelroTra.com.calvoza.full.Submit_Details) As WelroTra.com.calvoza.full.Result_Details Implements WelroTra.com.calvoza.full.clientI.Accounting
            Return MyBase.Channel.Accounting(x)
        End Function
        
        Public Function Reporting(ByVal x As WelroTra.com.calvoza.full.Submit_Details) As WelroTra.com.calvoza.full.Result_Details Implements WelroTra.com.calvoza.full.clientI.Reporting
            ' Reporting, Settings, Personnel, Active, Advanced and Email_Action share Accounting's
            ' shape: one Submit_Details in and one Result_Details out, differing only in the
            ' operation invoked.
            Return MyBase.Channel.Reporting(x)
        End Function
        
        Public Sub LogOff(ByVal lCode As String, ByVal pid As Long, ByVal did As Long, ByVal mid As Long) Implements WelroTra.com.calvoza.full.clientI.LogOff
            ' There is no reply value. pid is a Long here while Submit_Details.PID is a String, so
            ' a PID taken from a record needs an explicit conversion under Option Strict before it
            ' can be passed.
            MyBase.Channel.LogOff(lCode, pid, did, mid)
        End Sub
        
        Public Function Settings(ByVal x As WelroTra.com.calvoza.full.Submit_Details) As WelroTra.com.calvoza.full.Result_Details Implements WelroTra.com.calvoza.full.clientI.Settings
            Return MyBase.Channel.Settings(x)
        End Function
        
        Public Function Personnel(ByVal x As WelroTra.com.calvoza.full.Submit_Details) As WelroTra.com.calvoza.full.Result_Details Implements WelroTra.com.calvoza.full.clientI.Personnel
            Return MyBase.Channel.Personnel(x)
        End Function
        
        Public Function Active(ByVal x As WelroTra.com.calvoza.full.Submit_Details) As WelroTra.com.calvoza.full.Result_Details Implements WelroTra.com.calvoza.full.clientI.Active
            Return MyBase.Channel.Active(x)
        End Function
        
        Public Function Advanced(ByVal x As WelroTra.com.calvoza.full.Submit_Details) As WelroTra.com.calvoza.full.Result_Details Implements WelroTra.com.calvoza.full.clientI.Advanced
            Return MyBase.Channel.Advanced(x)
        End Function
        
        Public Function Email_Action(ByVal x As WelroTra.com.calvoza.full.Submit_Details) As WelroTra.com.calvoza.full.Result_Details Implements WelroTra.com.calvoza.full.clientI.Email_Action
            Return MyBase.Channel.Email_Action(x)
        End Function
        
        Public Function Global_Check(ByVal x As System.Guid) As String Implements WelroTra.com.calvoza.full.clientI.Global_Check
            ' Takes a bare Guid instead of a record and returns the reply as a String.
            Return MyBase.Channel.Global_Check(x)
        End Function
        
        Public Function Submit(ByVal token As System.Guid, ByVal ma_id As Long, ByVal header As Integer, ByVal section As Integer, ByVal pageid As Long, ByVal s() As String, ByVal l() As Long, ByVal g() As System.Guid) As WelroTra.com.calvoza.full.Result_Details Implements WelroTra.com.calvoza.full.clientI.Submit
            ' Unlike the record-based calls, Submit takes its values as separate arguments. s, l,
            ' g and header share names and types with Submit_Details members, but no record is
            ' involved. section and pageid have no member in the record.
            Return MyBase.Channel.Submit(token, ma_id, header, section, pageid, s, l, g)
        End Function
        
        Public Function Register_Token(ByVal token As System.Guid, ByVal rCode As String) As WelroTra.com.calvoza.full.Token_Result Implements WelroTra.com.calvoza.full.clientI.Register_Token
            ' The returned Token_Result holds value types for Token, MA_ID and GMT_Expired, so a
            ' reply lacking them yields those types' defaults rather than Nothing.
            Return MyBase.Channel.Register_Token(token, rCode)
        End Function
        
        Public Function Login__Web(ByVal lCode As String, ByVal cb() As Byte) As Byte() Implements WelroTra.com.calvoza.full.clientI.Login__Web
            ' Same signature as Login__Secure, but it is a separate service operation.
            Return MyBase.Channel.Login__Web(lCode, cb)
        End Function
        
        Public Function Active_T(ByVal Token As System.Guid, ByVal x As WelroTra.com.calvoza.full.Submit_Details) As WelroTra.com.calvoza.full.Result_Details Implements WelroTra.com.calvoza.full.clientI.Active_T
            ' Each _T method sends the Token Guid as its own argument beside the record. The
            ' record's PUID member is not filled from it here. The five calls after this follow
            ' the same shape.
            Return MyBase.Channel.Active_T(Token, x)
        End Function
        
        Public Function Settings_T(ByVal Token As System.Guid, ByVal x As WelroTra.com.calvoza.full.Submit_Details) As WelroTra.com.calvoza.full.Result_Details Implements WelroTra.com.calvoza.full.clientI.Settings_T
            Return MyBase.Channel.Settings_T(Token, x)
        End Function
        
        Public Function Personnel_T(ByVal Token As System.Guid, ByVal x As WelroTra.com.calvoza.full.Submit_Details) As WelroTra.com.calvoza.full.Result_Details Implements WelroTra.com.calvoza.full.clientI.Personnel_T
            Return MyBase.Channel.Personnel_T(Token, x)
        End Function
        
        Public Function Reporting_T(ByVal Token As System.Guid, ByVal x As WelroTra.com.calvoza.full.Submit_Details) As WelroTra.com.calvoza.full.Result_Details Implements WelroTra.com.calvoza.full.clientI.Reporting_T
            Return MyBase.Channel.Reporting_T(Token, x)
        End Function
        
        Public Function Accounting_T(ByVal Token As System.Guid, ByVal x As WelroTra.com.calvoza.full.Submit_Details) As WelroTra.com.calvoza.full.Result_Details Implements WelroTra.com.calvoza.full.clientI.Accounting_T
            Return MyBase.Channel.Accounting_T(Token, x)
        End Function
        
        Public Function Advanced_T(ByVal Token As System.Guid, ByVal x As WelroTra.com.calvoza.full.Submit_Details) As WelroTra.com.calvoza.full.Result_Details Implements WelroTra.com.calvoza.full.clientI.Advanced_T
            Return MyBase.Channel.Advanced_T(Token, x)
        End Function
    End Class
End Namespace
