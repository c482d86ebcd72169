' Declares the data contracts and the client proxy for the clientI service. Submit_Details carries
' IDs, strings, a Guid and three arrays into the area methods, each of which returns a
' Result_Details with a Login_Failed flag and a Result string. Register_Token returns a
' Token_Result holding an expiry, an MA_ID and a Guid. The _T methods send a Guid alongside the
' same Submit_Details. In each data class, a setter raises PropertyChanged only when the stored
' value changes, and each proxy method forwards to the channel that ClientBase keeps for the
' client's lifetime.
Option Strict On
Option Explicit On


Namespace com.pulsar.fullb


    ''' <summary>
    ''' Serialized under the contract name and namespace in this attribute. If these do not match
    ''' the service's, members arrive at their defaults rather than failing. Serializable also opens
    ''' the fields to field-based formatters.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/wcfPulsar", Name:="Submit_Details"), _
     System.SerializableAttribute()> _
    Public Class Submit_Details
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Keeps elements from the service's reply that this class lacks, so they are written back
        ''' when the object is sent again; it is excluded from field-based formatting.
        ''' </summary>
        <System.NonSerializedAttribute()> Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' OptionalField on each backing field lets an older field-based stream that lacks the
        ''' field deserialize, leaving the field at its type's default.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> Private DIDField As Long

        <System.Runtime.Serialization.OptionalFieldAttribute()> Private EIDField As Long

        <System.Runtime.Serialization.OptionalFieldAttribute()> Private LIDField As Long

        ''' <summary>
        ''' Unlike DID, EID and LID, PID is a String, so its setter compares by reference rather
        ''' than by value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> Private PIDField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> Private PUIDField As System.Guid

        <System.Runtime.Serialization.OptionalFieldAttribute()> Private eCodeField As String

        ''' <summary>
        ''' The three arrays are held by reference and the getters return the stored array itself,
        ''' so element changes made by a caller alter this object without raising PropertyChanged.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> Private gField() As System.Guid

        <System.Runtime.Serialization.OptionalFieldAttribute()> Private headerField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()> Private lField() As Long

        <System.Runtime.Serialization.OptionalFieldAttribute()> Private pKeyField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> Private sField() As String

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
        ''' DataMember on the property routes deserialization through these setters. A freshly
        ''' deserialized object has no subscribers, so no events fire then.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property DID() As Long
            Get
                Return Me.DIDField
            End Get
            Set(ByVal value As Long)
                ' Compares by value: with DID at 12, setting 12 does nothing, while setting 13
                ' stores it and raises PropertyChanged with the name DID. That name must match the
                ' property exactly for bindings to refresh.
                If (Me.DIDField.Equals(value) <> True) Then
                    Me.DIDField = value
                    Me.RaisePropertyChanged("DID")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property EID() As Long
            Get
                Return Me.EIDField
            End Get
            Set(ByVal value As Long)
                If (Me.EIDField.Equals(value) <> True) Then
                    Me.EIDField = value
                    Me.RaisePropertyChanged("EID")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property LID() As Long
            Get
                Return Me.LIDField
            End Get
            Set(ByVal value As Long)
                If (Me.LIDField.Equals(value) <> True) Then
                    Me.LIDField = value
                    Me.RaisePropertyChanged("LID")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property PID() As String
            Get
                Return Me.PIDField
            End Get
            Set(ByVal value As String)
                ' Compares by reference: a different String instance with the same text still
                ' counts as a change and raises PID, while Nothing over Nothing raises nothing.
                If (Object.ReferenceEquals(Me.PIDField, value) <> True) Then
                    Me.PIDField = value
                    Me.RaisePropertyChanged("PID")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property PUID() As System.Guid
            Get
                Return Me.PUIDField
            End Get
            Set(ByVal value As System.Guid)
                ' Guid.Equals compares every byte, so only a different identifier raises PUID.
                If (Me.PUIDField.Equals(value) <> True) Then
                    Me.PUIDField = value
                    Me.RaisePropertyChanged("PUID")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property eCode() As String
            Get
                Return Me.eCodeField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.eCodeField, value) <> True) Then
                    Me.eCodeField = value
                    Me.RaisePropertyChanged("eCode")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property g() As System.Guid()
            Get
                Return Me.gField
            End Get
            Set(ByVal value() As System.Guid)
                ' A new array raises g even when its contents are identical, while filling the
                ' existing array in place never does, because the reference is unchanged.
                If (Object.ReferenceEquals(Me.gField, value) <> True) Then
                    Me.gField = value
                    Me.RaisePropertyChanged("g")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property header() As Integer
            Get
                Return Me.headerField
            End Get
            Set(ByVal value As Integer)
                ' Integer, compared by value like DID.
                If (Me.headerField.Equals(value) <> True) Then
                    Me.headerField = value
                    Me.RaisePropertyChanged("header")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property l() As Long()
            Get
                Return Me.lField
            End Get
            Set(ByVal value() As Long)
                ' Same rule as g: only a different reference, including Nothing over an array,
                ' counts as a change.
                If (Object.ReferenceEquals(Me.lField, value) <> True) Then
                    Me.lField = value
                    Me.RaisePropertyChanged("l")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property pKey() As String
            Get
                Return Me.pKeyField
            End Get
            Set(ByVal value As String)
                ' pKey follows the same reference rule as PID.
                If (Object.ReferenceEquals(Me.pKeyField, value) <> True) Then
                    Me.pKeyField = value
                    Me.RaisePropertyChanged("pKey")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property s() As String()
            Get
                Return Me.sField
            End Get
            Set(ByVal value() As String)
                If (Object.ReferenceEquals(Me.sField, value) <> True) Then
                    Me.sField = value
                    Me.RaisePropertyChanged("s")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' The DataMember setters share this method. It copies the event's hidden backing delegate
        ''' into a local, so an unsubscribe on another thread between the test and the call cannot
        ''' cause a NullReferenceException, and it does nothing when there are no handlers. Being
        ''' Protected, it can also be called by a derived class for its own properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Returned by every method that takes a Submit_Details, and by Submit; it holds only a Boolean
    ''' flag and a String.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/wcfPulsar", Name:="Result_Details"), _
     System.SerializableAttribute()> _
    Public Class Result_Details
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject
        Implements System.ComponentModel.INotifyPropertyChanged

        <System.NonSerializedAttribute()> Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' A Boolean left out of the reply stays False, so a missing element reads the same as an
        ''' explicit False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> Private Login_FailedField As Boolean

        <System.Runtime.Serialization.OptionalFieldAttribute()> Private ResultField As String

        <Global.System.ComponentModel.BrowsableAttribute(False)> _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Login_Failed() As Boolean
            Get
                Return Me.Login_FailedField
            End Get
            Set(ByVal value As Boolean)
                If (Me.Login_FailedField.Equals(value) <> True) Then
                    Me.Login_FailedField = value
                    Me.RaisePropertyChanged("Login_Failed")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Result() As String
            Get
                Return Me.ResultField
            End Get
            Set(ByVal value As String)
                ' Compares by reference as in Submit_Details, so a new String with equal text
                ' still raises Result.
                If (Object.ReferenceEquals(Me.ResultField, value) <> True) Then
                    Me.ResultField = value
                    Me.RaisePropertyChanged("Result")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' The reply to Register_Token: an expiry time, an MA_ID and a Guid.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/wcfPulsar", Name:="Token_Result"), _
     System.SerializableAttribute()> _
    Public Class Token_Result
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject
        Implements System.ComponentModel.INotifyPropertyChanged

        <System.NonSerializedAttribute()> Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' Date is a value type, so an absent element leaves its minimum value rather than Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> Private GMT_ExpiredField As Date

        <System.Runtime.Serialization.OptionalFieldAttribute()> Private MA_IDField As Long

        <System.Runtime.Serialization.OptionalFieldAttribute()> Private TokenField As System.Guid

        <Global.System.ComponentModel.BrowsableAttribute(False)> _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property GMT_Expired() As Date
            Get
                Return Me.GMT_ExpiredField
            End Get
            Set(ByVal value As Date)
                ' DateTime.Equals compares ticks and ignores Kind, so a value with equal ticks but
                ' a different Kind raises no event, and the stored value keeps its old Kind.
                If (Me.GMT_ExpiredField.Equals(value) <> True) Then
                    Me.GMT_ExpiredField = value
                    Me.RaisePropertyChanged("GMT_Expired")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property MA_ID() As Long
            Get
                Return Me.MA_IDField
            End Get
            Set(ByVal value As Long)
                If (Me.MA_IDField.Equals(value) <> True) Then
                    Me.MA_IDField = value
                    Me.RaisePropertyChanged("MA_ID")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Token() As System.Guid
            Get
                Return Me.TokenField
            End Get
            Set(ByVal value As System.Guid)
                ' Only a different Guid raises Token; reassigning the same one is ignored.
                If (Me.TokenField.Equals(value) <> True) Then
                    Me.TokenField = value
                    Me.RaisePropertyChanged("Token")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Proxies the clientI contract and holds no state of its own beyond what ClientBase keeps.
    ''' Tokens and codes travel as arguments on each call and are never stored here.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
    Public Class clientIClient
        Inherits System.ServiceModel.ClientBase(Of WelroTra.com.pulsar.fullb.clientI)
        Implements WelroTra.com.pulsar.fullb.clientI

        ''' <summary>
        ''' Uses the endpoint configured for clientI; construction throws if none or several are
        ''' found.
        ''' </summary>
        Public Sub New()
            MyBase.New()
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
        ''' Builds the channel from the binding and address given, without reading configuration.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Takes no arguments and returns the service's String as is. Whichever method runs first
        ''' on a new client opens the channel, so connection errors appear on that call, not in a
        ''' constructor.
        ''' </summary>
        Public Function Connect() As String Implements WelroTra.com.pulsar.fullb.clientI.Connect
            Return MyBase.Channel.Connect()
        End Function

        ''' <summary>
        ''' Sends lCode and a byte array and returns a byte array; neither is read or changed here.
        ''' </summary>
        Public Function Login__Secure(ByVal lCode As String, ByVal cb() As Byte) As Byte() Implements WelroTra.com.pulsar.fullb.clientI.Login__Secure
            Return MyBase.Channel.Login__Secure(lCode, cb)
        End Function

        ''' <summary>
        ''' x is serialized into the message, so the service works on its own copy and changes it
        ''' makes never reach the caller's object; only the returned Result_Details carries anything
        ''' back.
        ''' </summary>
        Public Function Accounting(ByVal x As WelroTra.com.pulsar.fullb.Submit_Details) As WelroTra.com.pulsar.fullb.Result_Details Implements WelroTra.com.pulsar.fullb.clientI.Accounting
            Return MyBase.Channel.Accounting(x)
        End Function

        Public Function Reporting(ByVal x As WelroTra.com.pulsar.fullb.Submit_Details) As WelroTra.com.pulsar.fullb.Result_Details Implements WelroTra.com.pulsar.fullb.clientI.Reporting
            Return MyBase.Channel.Reporting(x)
        End Function

        ''' <summary>
        ''' A Sub, so a normal return means only that the channel raised no exception.
        ''' </summary>
        Public Sub LogOff(ByVal lCode As String, ByVal pid As Long, ByVal did As Long, ByVal mid As Long) Implements WelroTra.com.pulsar.fullb.clientI.LogOff
            MyBase.Channel.LogOff(lCode, pid, did, mid)
        End Sub

        Public Function Settings(ByVal x As WelroTra.com.pulsar.fullb.Submit_Details) As WelroTra.com.pulsar.fullb.Result_Details Implements WelroTra.com.pulsar.fullb.clientI.Settings
            Return MyBase.Channel.Settings(x)
        End Function

        Public Function Personnel(ByVal x As WelroTra.com.pulsar.fullb.Submit_Details) As WelroTra.com.pulsar.fullb.Result_Details Implements WelroTra.com.pulsar.fullb.clientI.Personnel
            Return MyBase.Channel.Personnel(x)
        End Function

        Public Function Active(ByVal x As WelroTra.com.pulsar.fullb.Submit_Details) As WelroTra.com.pulsar.fullb.Result_Details Implements WelroTra.com.pulsar.fullb.clientI.Active
            Return MyBase.Channel.Active(x)
        End Function

        Public Function Advanced(ByVal x As WelroTra.com.pulsar.fullb.Submit_Details) As WelroTra.com.pulsar.fullb.Result_Details Implements WelroTra.com.pulsar.fullb.clientI.Advanced
            Return MyBase.Channel.Advanced(x)
        End Function

        Public Function Email_Action(ByVal x As WelroTra.com.pulsar.fullb.Submit_Details) As WelroTra.com.pulsar.fullb.Result_Details Implements WelroTra.com.pulsar.fullb.clientI.Email_Action
            Return MyBase.Channel.Email_Action(x)
        End Function

        ''' <summary>
        ''' Takes a bare Guid instead of a Submit_Details and returns a String.
        ''' </summary>
        Public Function Global_Check(ByVal x As System.Guid) As String Implements WelroTra.com.pulsar.fullb.clientI.Global_Check
            Return MyBase.Channel.Global_Check(x)
        End Function

        ''' <summary>
        ''' Sends eight separate arguments instead of a Submit_Details. They go in this order, and
        ''' s, l and g may be Nothing or empty.
        ''' </summary>
        Public Function Submit(ByVal token As System.Guid, ByVal ma_id As Long, ByVal header As Integer, ByVal section As Integer, ByVal pageid As Long, ByVal s() As String, ByVal l() As Long, ByVal g() As System.Guid) As WelroTra.com.pulsar.fullb.Result_Details Implements WelroTra.com.pulsar.fullb.clientI.Submit
            Return MyBase.Channel.Submit(token, ma_id, header, section, pageid, s, l, g)
        End Function

        ''' <summary>
        ''' Returns a Token_Result whose fields keep their defaults for any element the reply omits.
        ''' </summary>
        Public Function Register_Token(ByVal token As System.Guid, ByVal rCode As String) As WelroTra.com.pulsar.fullb.Token_Result Implements WelroTra.com.pulsar.fullb.clientI.Register_Token
            Return MyBase.Channel.Register_Token(token, rCode)
        End Function

        ''' <summary>
        ''' Same shape as Login__Secure, a String and a byte array in and a byte array out, but it
        ''' is a separate operation.
        ''' </summary>
        Public Function Login__Web(ByVal lCode As String, ByVal cb() As Byte) As Byte() Implements WelroTra.com.pulsar.fullb.clientI.Login__Web
            Return MyBase.Channel.Login__Web(lCode, cb)
        End Function

        ''' <summary>
        ''' The _T variants send Token as its own argument beside x; otherwise they take and return
        ''' the same types as the methods without the suffix.
        ''' </summary>
        Public Function Active_T(ByVal Token As System.Guid, ByVal x As WelroTra.com.pulsar.fullb.Submit_Details) As WelroTra.com.pulsar.fullb.Result_Details Implements WelroTra.com.pulsar.fullb.clientI.Active_T
            Return MyBase.Channel.Active_T(Token, x)
        End Function

        Public Function Settings_T(ByVal Token As System.Guid, ByVal x As WelroTra.com.pulsar.fullb.Submit_Details) As WelroTra.com.pulsar.fullb.Result_Details Implements WelroTra.com.pulsar.fullb.clientI.Settings_T
            Return MyBase.Channel.Settings_T(Token, x)
        End Function

        Public Function Personnel_T(ByVal Token As System.Guid, ByVal x As WelroTra.com.pulsar.fullb.Submit_Details) As WelroTra.com.pulsar.fullb.Result_Details Implements WelroTra.com.pulsar.fullb.clientI.Personnel_T
            Return MyBase.Channel.Personnel_T(Token, x)
        End Function

        Public Function Reporting_T(ByVal Token As System.Guid, ByVal x As WelroTra.com.pulsar.fullb.Submit_Details) As WelroTra.com.pulsar.fullb.Result_Details Implements WelroTra.com.pulsar.fullb.clientI.Reporting_T
            Return MyBase.Channel.Reporting_T(Token, x)
        End Function

        Public Function Accounting_T(ByVal Token As System.Guid, ByVal x As WelroTra.com.pulsar.fullb.Submit_Details) As WelroTra.com.pulsar.fullb.Result_Details Implements WelroTra.com.pulsar.fullb.clientI.Accounting_T
            Return MyBase.Channel.Accounting_T(Token, x)
        End Function

        Public Function Advanced_T(ByVal Token As System.Guid, ByVal x As WelroTra.com.pulsar.fullb.Submit_Details) As WelroTra.com.pulsar.fullb.Result_Details Implements WelroTra.com.pulsar.fullb.clientI.Advanced_T
            ' As with every method here, a service fault, timeout or transport failure is thrown
            ' from this call. A client whose channel has faulted must be aborted and replaced, not
            ' reused.
            Return MyBase.Channel.Advanced_T(Token, x)
        End Function

    End Class

End Namespace
