' Defines the serializable data contracts exchanged with a geocode web service, and a WCF client
' that calls that service. A call goes through GeocodeServiceClient.Geocode or ReverseGeocode,
' which hands the request to the channel. The reply is deserialized into a GeocodeResponse: its
' inherited ResponseSummary carries status and fault details, and its Results array holds
' GeocodeResult entries. Each data member follows one pattern: a private backing field, and a
' DataMember property whose setter writes the field and raises PropertyChanged only when the new
' value differs. Each contract class has or inherits an ExtensionData slot, which keeps XML
' elements the class does not map so they survive a round trip.
Option Strict On
Option Explicit On


Namespace com.bing
    
    ''' <summary>
    ''' Base for filters in the geocode contract; it carries no data of its own. KnownType lets the
    ''' data contract serializer write or read a ConfidenceFilter wherever a FilterBase is declared.
    ''' Without it, passing a ConfidenceFilter through a FilterBase-typed member fails with a
    ''' serialization error. The contract Name and Namespace decide the XML names the service sees,
    ''' not the VB class name. Renaming the class leaves the wire format alone, but changing these
    ''' strings breaks the match with the service.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="FilterBase", [Namespace]:="http://dev.virtualearth.net/webservices/v1/geocode"),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(ConfidenceFilter))>  _
    Public Class FilterBase
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Excluded from formatter serialization driven by SerializableAttribute; the data contract
        ''' serializer reaches unmapped elements through the ExtensionData property instead.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' The data contract serializer fills this with elements it could not map to a member and
        ''' writes them back when the object is serialized again. That way, extra fields sent by the
        ''' service are not lost on a round trip. Unlike the data properties, it raises no
        ''' PropertyChanged.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that derived classes such as ConfidenceFilter can notify, since VB allows
        ''' RaiseEvent only inside the class that declares the event. When no handler is attached,
        ''' RaiseEvent does nothing, so setters cost little when nobody listens.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Serialized under its own contract name. When it travels through a FilterBase member, the XML
    ''' names this derived type so the receiver can rebuild a ConfidenceFilter rather than a bare
    ''' FilterBase.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ConfidenceFilter", [Namespace]:="http://dev.virtualearth.net/webservices/v1/geocode")>  _
    Public Class ConfidenceFilter
        Inherits com.bing.FilterBase
        
        ''' <summary>
        ''' OptionalField lets formatter streams that lack this field deserialize without error; the
        ''' field then keeps its default value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MinimumConfidenceField As Confidence
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property MinimumConfidence() As Confidence
            Get
                Return Me.MinimumConfidenceField
            End Get
            Set
                ' Compared with Equals rather than by reference. Assigning the value the field
                ' already holds leaves it alone and raises no event, so only a real change
                ' notifies listeners.
                If (Me.MinimumConfidenceField.Equals(value) <> True) Then
                    Me.MinimumConfidenceField = value
                    Me.RaisePropertyChanged("MinimumConfidence")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Shared part of replies, holding the logo link and the status summary.
    ''' KnownType(GeocodeResponse) lets the serializer produce the geocode reply where a
    ''' ResponseBase is declared. This contract uses the common namespace while GeocodeResponse uses
    ''' the geocode namespace, so one reply's XML mixes both.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ResponseBase", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(GeocodeResponse))>  _
    Public Class ResponseBase
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BrandLogoUriField As System.Uri
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ResponseSummaryField As ResponseSummary
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property BrandLogoUri() As System.Uri
            Get
                Return Me.BrandLogoUriField
            End Get
            Set
                ' Class-typed members are compared by reference. Setting a new Uri object with the
                ' same text still replaces the field and raises BrandLogoUri. Setting the same
                ' instance, or Nothing over Nothing, does nothing.
                If (Object.ReferenceEquals(Me.BrandLogoUriField, value) <> True) Then
                    Me.BrandLogoUriField = value
                    Me.RaisePropertyChanged("BrandLogoUri")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ResponseSummary() As ResponseSummary
            Get
                Return Me.ResponseSummaryField
            End Get
            Set
                ' Reference comparison again: mutating the current ResponseSummary in place raises
                ' nothing on the response itself, only on the summary.
                If (Object.ReferenceEquals(Me.ResponseSummaryField, value) <> True) Then
                    Me.ResponseSummaryField = value
                    Me.RaisePropertyChanged("ResponseSummary")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ResponseSummary", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Class ResponseSummary
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AuthenticationResultCodeField As AuthenticationResultCode
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CopyrightField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaultReasonField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusCodeField As ResponseStatusCode
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TraceIdField As String
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AuthenticationResultCode() As AuthenticationResultCode
            Get
                Return Me.AuthenticationResultCodeField
            End Get
            Set
                ' Equals comparison, so re-assigning the same code is silent.
                If (Me.AuthenticationResultCodeField.Equals(value) <> True) Then
                    Me.AuthenticationResultCodeField = value
                    Me.RaisePropertyChanged("AuthenticationResultCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Copyright() As String
            Get
                Return Me.CopyrightField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CopyrightField, value) <> True) Then
                    Me.CopyrightField = value
                    Me.RaisePropertyChanged("Copyright")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FaultReason() As String
            Get
                Return Me.FaultReasonField
            End Get
            Set
                If (Object.ReferenceEquals(Me.FaultReasonField, value) <> True) Then
                    Me.FaultReasonField = value
                    Me.RaisePropertyChanged("FaultReason")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property StatusCode() As ResponseStatusCode
            Get
                Return Me.StatusCodeField
            End Get
            Set
                ' Same Equals rule as AuthenticationResultCode: only a different status code
                ' raises StatusCode.
                If (Me.StatusCodeField.Equals(value) <> True) Then
                    Me.StatusCodeField = value
                    Me.RaisePropertyChanged("StatusCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TraceId() As String
            Get
                Return Me.TraceIdField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TraceIdField, value) <> True) Then
                    Me.TraceIdField = value
                    Me.RaisePropertyChanged("TraceId")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply type for both Geocode and ReverseGeocode. It adds only the Results array to the status
    ''' data inherited from ResponseBase, and it notifies through the base class helper because it
    ''' declares no event of its own.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="GeocodeResponse", [Namespace]:="http://dev.virtualearth.net/webservices/v1/geocode")>  _
    Public Class GeocodeResponse
        Inherits com.bing.ResponseBase
        
        ''' <summary>
        ''' Nothing when the reply has no Results element, and an empty array when the element has
        ''' no entries. Callers must handle both cases before indexing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ResultsField() As GeocodeResult
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Results() As GeocodeResult()
            Get
                Return Me.ResultsField
            End Get
            Set
                ' Compared by reference: replacing elements inside the current array keeps the
                ' same reference and raises no event. Only assigning a different array notifies.
                If (Object.ReferenceEquals(Me.ResultsField, value) <> True) Then
                    Me.ResultsField = value
                    Me.RaisePropertyChanged("Results")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One match within a reply. It holds a display name and entity type as strings, a Confidence
    ''' value, an Address, a BestView rectangle, and arrays of locations and match codes. Any of
    ''' these may be missing from the reply, in which case the member keeps its default.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="GeocodeResult", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Class GeocodeResult
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddressField As Address
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BestViewField As Rectangle
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ConfidenceField As Confidence
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DisplayNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EntityTypeField As String
        
        ''' <summary>
        ''' Nothing when the reply carries no locations for this result, so check before looping.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LocationsField() As GeocodeLocation
        
        ''' <summary>
        ''' Same rule as Locations: Nothing if absent, an empty array if present but empty.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MatchCodesField() As String
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Address() As Address
            Get
                Return Me.AddressField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AddressField, value) <> True) Then
                    Me.AddressField = value
                    Me.RaisePropertyChanged("Address")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property BestView() As Rectangle
            Get
                Return Me.BestViewField
            End Get
            Set
                If (Object.ReferenceEquals(Me.BestViewField, value) <> True) Then
                    Me.BestViewField = value
                    Me.RaisePropertyChanged("BestView")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Confidence() As Confidence
            Get
                Return Me.ConfidenceField
            End Get
            Set
                ' Equals comparison, so only a changed confidence raises the event.
                If (Me.ConfidenceField.Equals(value) <> True) Then
                    Me.ConfidenceField = value
                    Me.RaisePropertyChanged("Confidence")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DisplayName() As String
            Get
                Return Me.DisplayNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DisplayNameField, value) <> True) Then
                    Me.DisplayNameField = value
                    Me.RaisePropertyChanged("DisplayName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EntityType() As String
            Get
                Return Me.EntityTypeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.EntityTypeField, value) <> True) Then
                    Me.EntityTypeField = value
                    Me.RaisePropertyChanged("EntityType")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Locations() As GeocodeLocation()
            Get
                Return Me.LocationsField
            End Get
            Set
                If (Object.ReferenceEquals(Me.LocationsField, value) <> True) Then
                    Me.LocationsField = value
                    Me.RaisePropertyChanged("Locations")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property MatchCodes() As String()
            Get
                Return Me.MatchCodesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.MatchCodesField, value) <> True) Then
                    Me.MatchCodesField = value
                    Me.RaisePropertyChanged("MatchCodes")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Client for the geocode contract. Each constructor only chooses how ClientBase builds its
    ''' endpoint. The parameterless one reads the endpoint for this contract from the application
    ''' configuration. The name overloads pick a named configuration entry and may override its
    ''' address. The last takes a binding and address given in code and uses no configuration at
    ''' all.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class GeocodeServiceClient
        Inherits System.ServiceModel.ClientBase(Of com.bing.IGeocodeService)
        Implements com.bing.IGeocodeService
        
        ''' <summary>
        ''' ClientBase throws here when the configuration holds no endpoint for IGeocodeService, or
        ''' more than one, since it cannot choose.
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
        
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Forwards the request over the ClientBase channel, which ClientBase opens on first use.
        ''' The call blocks until the reply arrives and is deserialized. Transport failures and
        ''' service faults reach the caller as exceptions because nothing here catches them.
        ''' </summary>
        Public Function Geocode(ByVal request As com.bing.GeocodeRequest) As com.bing.GeocodeResponse Implements com.bing.IGeocodeService.Geocode
            Return MyBase.Channel.Geocode(request)
        End Function
        
        ''' <summary>
        ''' Same path as Geocode but with a reverse request. Both return GeocodeResponse, so one
        ''' reply handler can serve both.
        ''' </summary>
        Public Function ReverseGeocode(ByVal request As com.bing.ReverseGeocodeRequest) As com.bing.GeocodeResponse Implements com.bing.IGeocodeService.ReverseGeocode
            Return MyBase.Channel.ReverseGeocode(request)
        End Function
    End Class
End Namespace
