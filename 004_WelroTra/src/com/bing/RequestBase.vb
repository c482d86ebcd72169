' Defines the serializable request contracts for geocoding calls. RequestBase carries credentials,
' culture, execution options and a user profile, and two derived requests add either a location
' (reverse lookup) or an address, options and query (forward lookup). Each class is read and
' written by the data contract serializer under the names and XML namespaces in its attributes.
' Every data-member setter raises PropertyChanged only when the stored value actually differs, so
' bound views refresh on real changes alone. ExtensionData keeps elements the contract does not
' recognise, so they survive a deserialize-then-serialize round trip.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization
Imports System.ComponentModel


Namespace com.bing
    
    ''' <summary>
    ''' The KnownType entries let a member typed as RequestBase carry a ReverseGeocodeRequest or
    ''' GeocodeRequest on the wire; without them the serializer rejects the derived type when it
    ''' meets it.
    ''' </summary>
    <System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RequestBase", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(WelroTra.com.bing.ReverseGeocodeRequest)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(WelroTra.com.bing.GeocodeRequest))>  _
    Public Class RequestBase
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Excluded from binary serialization, so unknown members kept from XML are lost if the
        ''' object is serialized that way; the data contract path still fills and writes it through
        ''' ExtensionData.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a binary stream that lacks this field still deserialize, leaving the
        ''' field Nothing; the same holds for the other optional fields below.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialsField As Microsoft.Maps.MapControl.WPF.Credentials
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CultureField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ExecutionOptionsField As WelroTra.com.bing.ExecutionOptions
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserProfileField As WelroTra.com.bing.UserProfile
        
        ''' <summary>
        ''' Unlike the data members, this setter raises no PropertyChanged, because the serializer
        ''' sets it as bookkeeping rather than as user data.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Credentials() As Microsoft.Maps.MapControl.WPF.Credentials
            Get
                Return Me.CredentialsField
            End Get
            Set
                ' The check compares references, not contents: assigning the same instance again
                ' raises nothing, and assigning Nothing when the field is already Nothing raises
                ' nothing, since ReferenceEquals(Nothing, Nothing) is True.
                If (Object.ReferenceEquals(Me.CredentialsField, value) <> true) Then
                    Me.CredentialsField = value
                    Me.RaisePropertyChanged("Credentials")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Culture() As String
            Get
                Return Me.CultureField
            End Get
            Set
                ' For a string this is identity, not text equality: setting "en-US" twice with two
                ' separately built strings raises the event both times, while reusing the same
                ' string instance raises it once.
                If (Object.ReferenceEquals(Me.CultureField, value) <> true) Then
                    Me.CultureField = value
                    Me.RaisePropertyChanged("Culture")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ExecutionOptions() As WelroTra.com.bing.ExecutionOptions
            Get
                Return Me.ExecutionOptionsField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ExecutionOptionsField, value) <> true) Then
                    Me.ExecutionOptionsField = value
                    Me.RaisePropertyChanged("ExecutionOptions")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UserProfile() As WelroTra.com.bing.UserProfile
            Get
                Return Me.UserProfileField
            End Get
            Set
                If (Object.ReferenceEquals(Me.UserProfileField, value) <> true) Then
                    Me.UserProfileField = value
                    Me.RaisePropertyChanged("UserProfile")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raised with the name of the changed property; the derived request classes share this
        ''' event through RaisePropertyChanged rather than declaring their own.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so subclasses can report their own members; RaiseEvent with no subscribers
        ''' does nothing, so no null check is needed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds a single Boolean option; it keeps its own extension data so unknown option elements
    ''' also round-trip.
    ''' </summary>
    <System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ExecutionOptions", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Class ExecutionOptions
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SuppressFaultsField As Boolean
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SuppressFaults() As Boolean
            Get
                Return Me.SuppressFaultsField
            End Get
            Set
                ' A Boolean is compared by value with Equals, so setting False on a fresh instance
                ' (already False by default) raises no event.
                If (Me.SuppressFaultsField.Equals(value) <> true) Then
                    Me.SuppressFaultsField = value
                    Me.RaisePropertyChanged("SuppressFaults")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Its own members go in the geocode XML namespace, while the inherited members keep the common
    ''' namespace declared on RequestBase.
    ''' </summary>
    <System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ReverseGeocodeRequest", [Namespace]:="http://dev.virtualearth.net/webservices/v1/geocode")>  _
    Public Class ReverseGeocodeRequest
        Inherits WelroTra.com.bing.RequestBase
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LocationField As WelroTra.com.bing.Location
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Location() As WelroTra.com.bing.Location
            Get
                Return Me.LocationField
            End Get
            Set
                ' Notification goes through the base class's PropertyChanged, so one subscription
                ' on the request covers both inherited and derived members.
                If (Object.ReferenceEquals(Me.LocationField, value) <> true) Then
                    Me.LocationField = value
                    Me.RaisePropertyChanged("Location")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Adds three independent optional members; the code does not require any particular one of
    ''' them to be set.
    ''' </summary>
    <System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="GeocodeRequest", [Namespace]:="http://dev.virtualearth.net/webservices/v1/geocode")>  _
    Public Class GeocodeRequest
        Inherits WelroTra.com.bing.RequestBase
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddressField As WelroTra.com.bing.Address
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OptionsField As WelroTra.com.bing.GeocodeOptions
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private QueryField As String
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Address() As WelroTra.com.bing.Address
            Get
                Return Me.AddressField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AddressField, value) <> true) Then
                    Me.AddressField = value
                    Me.RaisePropertyChanged("Address")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Options() As WelroTra.com.bing.GeocodeOptions
            Get
                Return Me.OptionsField
            End Get
            Set
                If (Object.ReferenceEquals(Me.OptionsField, value) <> true) Then
                    Me.OptionsField = value
                    Me.RaisePropertyChanged("Options")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Query() As String
            Get
                Return Me.QueryField
            End Get
            Set
                ' Same identity comparison as Culture: a query string rebuilt with identical text
                ' still counts as a change and raises the event.
                If (Object.ReferenceEquals(Me.QueryField, value) <> true) Then
                    Me.QueryField = value
                    Me.RaisePropertyChanged("Query")
                End If
            End Set
        End Property
    End Class
End Namespace
