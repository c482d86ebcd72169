Option Strict On
Option Explicit On

Namespace com.bing
    
    ''' <summary>
    ''' The two KnownType entries let the data-contract serializer read and write a GeocodeLocation
    ''' or UserLocation wherever a member is declared as Location, such as Rectangle.Northeast, and
    ''' mark the element with its actual type. DebuggerStepThrough makes the debugger step over
    ''' these accessors.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Location", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute(),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(WelroTra.com.bing.GeocodeLocation)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(WelroTra.com.bing.UserLocation))>  _
    Public Class Location
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds any elements in incoming data that match no member here, so they are written back
        ''' out when the object is serialized again; NonSerialized keeps it out of the field-based
        ''' Serializable form.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets field-based deserialization of data that lacks this field succeed,
        ''' leaving it at 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AltitudeField As Double
        
        ''' <summary>
        ''' Latitude and Longitude also default to 0 when absent, which is itself a real coordinate,
        ''' so after reading in, absence cannot be told apart from a value of 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LatitudeField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LongitudeField As Double
        
        ''' <summary>
        ''' Browsable false hides the extension data from property grids.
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
        ''' DataMember sits on the property, not the field, so the data-contract serializer reads
        ''' and writes through the accessors and reading data in runs the setter below; with no Name
        ''' or Order given, the element is named Altitude and members go out alphabetically:
        ''' Altitude, Latitude, Longitude.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Altitude() As Double
            Get
                Return Me.AltitudeField
            End Get
            Set
                ' Double.Equals treats NaN as equal to NaN, so assigning NaN twice raises the
                ' event once; 0.0 and -0.0 compare equal, so switching between them changes
                ' neither the field nor listeners.
                If (Me.AltitudeField.Equals(value) <> true) Then
                    ' The field is set before the event, so a handler that reads Altitude sees the
                    ' new value.
                    Me.AltitudeField = value
                    Me.RaisePropertyChanged("Altitude")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Latitude() As Double
            Get
                Return Me.LatitudeField
            End Get
            Set
                ' As with Altitude, there is no event when the value is unchanged, e.g. setting
                ' 51.5 when it already holds 51.5.
                If (Me.LatitudeField.Equals(value) <> true) Then
                    Me.LatitudeField = value
                    Me.RaisePropertyChanged("Latitude")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Longitude() As Double
            Get
                Return Me.LongitudeField
            End Get
            Set
                If (Me.LongitudeField.Equals(value) <> true) Then
                    Me.LongitudeField = value
                    ' The string must match the property name exactly, since listeners and
                    ' bindings look the property up by it; renaming Longitude without changing
                    ' this text breaks them silently.
                    Me.RaisePropertyChanged("Longitude")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Only setters that change a value raise this; field-based deserialization writes the
        ''' fields directly and raises nothing.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so GeocodeLocation and UserLocation, which inherit this event, can raise it
        ''' for their own properties; a derived class cannot raise a base event directly.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Raised on whatever thread runs the setter; with no handlers attached, RaiseEvent
            ' does nothing.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Adds one string member to Location; its data contract is named on its own, and it appears in
    ''' Location's KnownType list so it can stand in for a Location.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="GeocodeLocation", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute()>  _
    Public Class GeocodeLocation
        Inherits WelroTra.com.bing.Location
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CalculationMethodField As String
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CalculationMethod() As String
            Get
                Return Me.CalculationMethodField
            End Get
            Set
                ' Strings are compared by reference, so assigning an equal string held in a
                ' different instance still counts as a change and raises the event; Nothing over
                ' Nothing does not.
                If (Object.ReferenceEquals(Me.CalculationMethodField, value) <> true) Then
                    Me.CalculationMethodField = value
                    Me.RaisePropertyChanged("CalculationMethod")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Like GeocodeLocation, a Location with one added member, used as UserProfile.CurrentLocation.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="UserLocation", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute()>  _
    Public Class UserLocation
        Inherits WelroTra.com.bing.Location
        
        ''' <summary>
        ''' When absent from field-based data, this keeps its type's default value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ConfidenceField As Confidence
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Confidence() As Confidence
            Get
                Return Me.ConfidenceField
            End Get
            Set
                ' The stored value is compared through its own Equals, so an unchanged assignment
                ' raises nothing.
                If (Me.ConfidenceField.Equals(value) <> true) Then
                    Me.ConfidenceField = value
                    Me.RaisePropertyChanged("Confidence")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Address carries eight optional string parts and has its own event and raise helper rather
    ''' than deriving from Location.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Address", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute()>  _
    Public Class Address
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Each part may be Nothing when the data leaves it out; none is checked against the
        ''' others, so FormattedAddress need not agree with the separate parts.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddressLineField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AdminDistrictField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CountryRegionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DistrictField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FormattedAddressField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LocalityField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PostalCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PostalTownField As String
        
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
        ''' Members are written in alphabetical order, AddressLine first and PostalTown last, which
        ''' matches the order the fields are declared here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AddressLine() As String
            Get
                Return Me.AddressLineField
            End Get
            Set
                ' As with every string setter here, the test is by reference: setting the same
                ' text twice from two separately built strings raises PropertyChanged on both
                ' assignments.
                If (Object.ReferenceEquals(Me.AddressLineField, value) <> true) Then
                    Me.AddressLineField = value
                    Me.RaisePropertyChanged("AddressLine")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AdminDistrict() As String
            Get
                Return Me.AdminDistrictField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AdminDistrictField, value) <> true) Then
                    Me.AdminDistrictField = value
                    Me.RaisePropertyChanged("AdminDistrict")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CountryRegion() As String
            Get
                Return Me.CountryRegionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CountryRegionField, value) <> true) Then
                    Me.CountryRegionField = value
                    Me.RaisePropertyChanged("CountryRegion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property District() As String
            Get
                Return Me.DistrictField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DistrictField, value) <> true) Then
                    Me.DistrictField = value
                    Me.RaisePropertyChanged("District")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FormattedAddress() As String
            Get
                Return Me.FormattedAddressField
            End Get
            Set
                If (Object.ReferenceEquals(Me.FormattedAddressField, value) <> true) Then
                    Me.FormattedAddressField = value
                    Me.RaisePropertyChanged("FormattedAddress")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Locality() As String
            Get
                Return Me.LocalityField
            End Get
            Set
                If (Object.ReferenceEquals(Me.LocalityField, value) <> true) Then
                    Me.LocalityField = value
                    Me.RaisePropertyChanged("Locality")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PostalCode() As String
            Get
                Return Me.PostalCodeField
            End Get
            Set
                ' The postal code text is stored exactly as given; no trimming or format check
                ' happens here.
                If (Object.ReferenceEquals(Me.PostalCodeField, value) <> true) Then
                    Me.PostalCodeField = value
                    Me.RaisePropertyChanged("PostalCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PostalTown() As String
            Get
                Return Me.PostalTownField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PostalTownField, value) <> true) Then
                    Me.PostalTownField = value
                    Me.RaisePropertyChanged("PostalTown")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' A bounding box given by two corner Locations; nothing here checks that Northeast lies north
    ''' and east of Southwest.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Rectangle", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute()>  _
    Public Class Rectangle
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Typed as the base Location, so a GeocodeLocation or UserLocation can be stored here and
        ''' is serialized with its actual type through the KnownType list on Location.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NortheastField As WelroTra.com.bing.Location
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SouthwestField As WelroTra.com.bing.Location
        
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
        Public Property Northeast() As WelroTra.com.bing.Location
            Get
                Return Me.NortheastField
            End Get
            Set
                ' The event is raised only when a different object is assigned: a new Location
                ' with the same coordinates still raises it, while changing Latitude on the stored
                ' one raises nothing on the Rectangle.
                If (Object.ReferenceEquals(Me.NortheastField, value) <> true) Then
                    Me.NortheastField = value
                    Me.RaisePropertyChanged("Northeast")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Southwest() As WelroTra.com.bing.Location
            Get
                Return Me.SouthwestField
            End Get
            Set
                ' Southwest may be Nothing independently of Northeast, so readers must check each
                ' corner before using its coordinates.
                If (Object.ReferenceEquals(Me.SouthwestField, value) <> true) Then
                    Me.SouthwestField = value
                    Me.RaisePropertyChanged("Southwest")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Each class in this file declares its own PropertyChanged, so a listener on a Rectangle
        ''' hears only Northeast and Southwest being replaced, not edits inside them.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Groups a UserLocation, a device type, a distance unit and an IP address string, each
    ''' optional.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="UserProfile", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute()>  _
    Public Class UserProfile
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Typed as UserLocation, not Location, so a plain Location or GeocodeLocation cannot be
        ''' assigned here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CurrentLocationField As WelroTra.com.bing.UserLocation
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DeviceTypeField As DeviceType
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DistanceUnitField As DistanceUnit
        
        ''' <summary>
        ''' Kept as text; nothing here parses or checks it as an address.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IPAddressField As String
        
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
        Public Property CurrentLocation() As WelroTra.com.bing.UserLocation
            Get
                Return Me.CurrentLocationField
            End Get
            Set
                ' This is a reference test as in Rectangle: editing the stored UserLocation's
                ' coordinates raises events on that UserLocation only.
                If (Object.ReferenceEquals(Me.CurrentLocationField, value) <> true) Then
                    Me.CurrentLocationField = value
                    Me.RaisePropertyChanged("CurrentLocation")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DeviceType() As DeviceType
            Get
                Return Me.DeviceTypeField
            End Get
            Set
                ' Like the other non-string members, this is compared through Equals on the
                ' current value, so setting the same DeviceType again raises nothing.
                If (Me.DeviceTypeField.Equals(value) <> true) Then
                    Me.DeviceTypeField = value
                    Me.RaisePropertyChanged("DeviceType")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DistanceUnit() As DistanceUnit
            Get
                Return Me.DistanceUnitField
            End Get
            Set
                ' Changing DistanceUnit only stores the new value and notifies; nothing here
                ' converts any distance.
                If (Me.DistanceUnitField.Equals(value) <> true) Then
                    Me.DistanceUnitField = value
                    Me.RaisePropertyChanged("DistanceUnit")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IPAddress() As String
            Get
                Return Me.IPAddressField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IPAddressField, value) <> true) Then
                    Me.IPAddressField = value
                    Me.RaisePropertyChanged("IPAddress")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Unlike the rest of this file, this contract sits in the geocode namespace rather than the
    ''' common one, so its XML elements carry a different namespace from the other types here.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="GeocodeOptions", [Namespace]:="http://dev.virtualearth.net/webservices/v1/geocode"),  _
     System.SerializableAttribute()>  _
    Public Class GeocodeOptions
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Nullable so that an unset Count differs from 0; an unset Count is written as a nil
        ''' element, since EmitDefaultValue is left at its default.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CountField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' An array of FilterBase; Nothing and an empty array are different values here and are
        ''' serialized differently.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FiltersField() As WelroTra.com.bing.FilterBase
        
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
        Public Property Count() As System.Nullable(Of Integer)
            Get
                Return Me.CountField
            End Get
            Set
                ' Nullable Equals treats Nothing as equal to Nothing and 5 as equal to 5, so only
                ' a real change, such as Nothing to 5 or 5 to 10, raises the event.
                If (Me.CountField.Equals(value) <> true) Then
                    Me.CountField = value
                    Me.RaisePropertyChanged("Count")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Callers receive the stored array itself, not a copy, so edits to it change this object
        ''' without notice.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Filters() As WelroTra.com.bing.FilterBase()
            Get
                Return Me.FiltersField
            End Get
            Set
                ' Compared by reference: changing or replacing an element inside the current array
                ' raises nothing; only assigning another array does.
                If (Object.ReferenceEquals(Me.FiltersField, value) <> true) Then
                    Me.FiltersField = value
                    Me.RaisePropertyChanged("Filters")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The same helper as in the other classes; each class keeps its own copy because they
        ''' share no base type apart from Location's subclasses.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
