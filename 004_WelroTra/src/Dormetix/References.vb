' Declares the client-side pieces this program uses to call several remote SOAP services: handler
' signatures for asynchronous completion events, service contracts whose operations each map to
' one SOAP action, and data-contract enums shared with a geocoding service. WCF turns each
' interface into a proxy at run time. A call serializes its parameters under the contract's XML
' namespace, stamps the operation's Action, sends the message to the endpoint whose config entry
' matches ConfigurationName, and waits for a reply carrying ReplyAction. Nothing here holds state
' or runs logic. Because every match with the remote side is by literal string, renaming an
' Action, namespace, parameter or enum member changes the wire format.
Namespace Dormetix
''' <summary>
''' Handler shape for the Grab_Faxes completion event: the raising object arrives as sender and the
''' call-specific args object as e, and a method attached with AddHandler must fit this shape.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub Grab_FaxesCompletedEventHandler(ByVal sender As Object, ByVal e As Grab_FaxesCompletedEventArgs)

''' <summary>
''' The Length, Range and b variants each get their own handler type because each completion carries
''' its own args class. A handler typed for one args class does not fit another call's event.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub Grab_Faxes__LengthCompletedEventHandler(ByVal sender As Object, ByVal e As Grab_Faxes__LengthCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub Grab_Faxes__RangeCompletedEventHandler(ByVal sender As Object, ByVal e As Grab_Faxes__RangeCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub Grab_FaxesbCompletedEventHandler(ByVal sender As Object, ByVal e As Grab_FaxesbCompletedEventArgs)

''' <summary>
''' The args type is written unqualified, so it resolves through the Dormetix namespace and the
''' file's imports. Moving either type to another namespace needs this reference updated.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub blue_phone__GetDataCompletedEventHandler(ByVal sender As Object, ByVal e As blue_phone__GetDataCompletedEventArgs)
End Namespace

Namespace com.ars
''' <summary>
''' This contract uses the same XML namespace and the same receiveXMLMessage action as
''' com.digital.torsarix.main.IService1. Both can therefore talk to one endpoint. ConfigurationName
''' is what selects the matching endpoint entry in the application's config file, so it must stay in
''' step with that entry.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.ServiceContractAttribute([Namespace]:="https://secure.dispatchrelay.example/arss/", ConfigurationName:="com.ars.IService1")>  _
Public Interface IService1

    ''' <summary>
    ''' Action is the SOAP action header WCF puts on the request, and the service dispatches on it;
    ''' ReplyAction is the action expected on the answer. The XML travels inside a String, so the
    ''' serializer escapes it as text in one element rather than embedding it as an XML tree.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="https://secure.dispatchrelay.example/arss/IService1/receiveXMLMessage", ReplyAction:="https://secure.dispatchrelay.example/arss/IService1/receiveXMLMessageResponse")>  _
    Function receiveXMLMessage(ByVal PsXMLMessage As String) As String
End Interface
End Namespace

Namespace com.bing
''' <summary>
''' Each member carries EnumMember, so values travel as member names, not numbers. The DataContract
''' name and namespace must equal the service's schema type or received values will not bind. The
''' underlying numbers are None 0, NoCredentials 1, ValidCredentials 2, InvalidCredentials 3,
''' CredentialsExpired 4 and NotAuthorized 7, so 5 and 6 name no member. They matter only to code
''' that casts to or from Integer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://dev.virtualearth.net/webservices/v1/common", Name:="AuthenticationResultCode")>  _
Public Enum AuthenticationResultCode

    ''' <summary>
    ''' An incoming name that is not in this list makes DataContractSerializer fail the whole
    ''' response; it does not fall back to None.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    None

    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    NoCredentials

    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    ValidCredentials

    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    InvalidCredentials

    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    CredentialsExpired

    ''' <summary>
    ''' The explicit 7 leaves a gap, so CInt(NotAuthorized) is 7. A value cast from 5 or 6 has no
    ''' EnumMember, and the serializer cannot write it.
    ''' </summary>
    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    NotAuthorized = 7
End Enum

''' <summary>
''' Members are declared highest first, so High is 0 and Low is 2. Numeric comparison therefore runs
''' opposite to confidence: Low &gt; High is True. Code that ranks results must invert the order or
''' map the values explicitly.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://dev.virtualearth.net/webservices/v1/common", Name:="Confidence")>  _
Public Enum Confidence

    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    High

    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Medium

    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Low
End Enum

''' <summary>
''' Desktop is the zero member, so a DeviceType variable that is never assigned holds Desktop.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://dev.virtualearth.net/webservices/v1/common", Name:="DeviceType")>  _
Public Enum DeviceType

    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Desktop

    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Mobile
End Enum

''' <summary>
''' Kilometer is the zero member, so an unset DistanceUnit means Kilometer. Nothing here converts
''' between the two units, so a returned distance has to be read in whichever unit was requested.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://dev.virtualearth.net/webservices/v1/common", Name:="DistanceUnit")>  _
Public Enum DistanceUnit

    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Kilometer

    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Mile
End Enum

''' <summary>
''' Success is 0, the same as the default of an unset field, so a Success status looks the same as
''' one never filled in. Only BadRequest and ServerError cannot arise from a default.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://dev.virtualearth.net/webservices/v1/common", Name:="ResponseStatusCode")>  _
Public Enum ResponseStatusCode

    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    Success

    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    BadRequest

    <System.Runtime.Serialization.EnumMemberAttribute()>  _
    ServerError
End Enum

''' <summary>
''' The operation wrappers use this contracts namespace, while the enums and the fault type keep the
''' common namespace declared on their own DataContract attributes. Both namespaces must stay as
''' they are for messages to bind.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.ServiceContractAttribute([Namespace]:="http://dev.virtualearth.net/webservices/v1/geocode/contracts", ConfigurationName:="com.bing.IGeocodeService")>  _
Public Interface IGeocodeService

    ''' <summary>
    ''' Each Action string is split across lines and joined with &amp;. The joined text must equal
    ''' the service's action exactly, so edit the pieces together. Because of this FaultContract, a
    ''' ResponseSummary fault reaches the caller as FaultException(Of ResponseSummary) with its
    ''' detail readable; without it, the same fault would arrive as a plain FaultException.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://dev.virtualearth.net/webservices/v1/geocode/contracts/IGeocodeService/Geocode", ReplyAction:="http://dev.virtualearth.net/webservices/v1/geocode/contracts/IGeocodeService/Geocode" &
        "Response"),  _
     System.ServiceModel.FaultContractAttribute(GetType(ResponseSummary), [Namespace]:="http://dev.virtualearth.net/webservices/v1/common", Action:="http://dev.virtualearth.net/webservices/v1/geocode/contracts/IGeocodeService/GeocodeRe" &
        "sponseSummaryFault", Name:="ResponseSummary")>  _
    Function Geocode(ByVal request As GeocodeRequest) As GeocodeResponse

    ''' <summary>
    ''' Returns the same GeocodeResponse type as Geocode, so result handling can be shared. Its
    ''' fault has its own Action, but it keeps the Name ResponseSummary in the common namespace,
    ''' which lets one detail type serve both operations.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://dev.virtualearth.net/webservices/v1/geocode/contracts/IGeocodeService/ReverseGeoco" &
        "de", ReplyAction:="http://dev.virtualearth.net/webservices/v1/geocode/contracts/IGeocodeService/ReverseGeo" &
        "codeResponse"),  _
     System.ServiceModel.FaultContractAttribute(GetType(ResponseSummary), [Namespace]:="http://dev.virtualearth.net/webservices/v1/common", Action:="http://dev.virtualearth.net/webservices/v1/geocode/contracts/IGeocodeService/ReverseGeo" &
        "codeResponseSummaryFault", Name:="ResponseSummary")>  _
    Function ReverseGeocode(ByVal request As ReverseGeocodeRequest) As GeocodeResponse
End Interface
End Namespace

Namespace com.chatter
''' <summary>
''' No Namespace is set, so WCF uses its default namespace, the prefix that every Action below
''' begins with. Adding a Namespace here without the same change on the service would move the
''' message elements and break every operation.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.ServiceContractAttribute(ConfigurationName:="com.chatter.IService1")>  _
Public Interface IService1

    ''' <summary>
    ''' The message body is a Byte array, which the serializer writes as base64 text. A 300-byte
    ''' message therefore goes out as 400 characters. The Boolean is the service's own answer; a
    ''' transport or service failure arrives as an exception, not as False.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Post_Msg", ReplyAction:="http://tempuri.org/IService1/Post_MsgResponse")>  _
    Function Post_Msg(ByVal The_Code As String, ByVal The_Msg() As Byte, ByVal Msg_By As String) As Boolean

    ''' <summary>
    ''' Which server routine runs is fixed by the method called, not by which arguments are filled
    ''' in. The later versions add a stamp and a handle under their own Actions.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Collect_Messages", ReplyAction:="http://tempuri.org/IService1/Collect_MessagesResponse")>  _
    Function Collect_Messages(ByVal The_Code As String, ByVal lID As Long) As Byte()

    ''' <summary>
    ''' v2 and v3 send dt_stmap as a Date, which goes out as an XML dateTime. A Local, Utc or
    ''' Unspecified value serializes with a different offset marker for each kind. v4 and v6 send
    ''' the stamp as a String, and v5 as a Long. The caller must shape the stamp the way the chosen
    ''' version's server routine reads it.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Collect_Messages__v2", ReplyAction:="http://tempuri.org/IService1/Collect_Messages__v2Response")>  _
    Function Collect_Messages__v2(ByVal The_Code As String, ByVal lID As Long, ByVal dt_stmap As Date, ByVal handle As String) As Byte()

    ''' <summary>
    ''' v3 has the same parameters as v2 and differs from it only by Action, so switching between
    ''' them changes only which server routine runs.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Collect_Messages__v3", ReplyAction:="http://tempuri.org/IService1/Collect_Messages__v3Response")>  _
    Function Collect_Messages__v3(ByVal The_Code As String, ByVal lID As Long, ByVal dt_stmap As Date, ByVal handle As String) As Byte()

    ''' <summary>
    ''' Here the stamp is free text. Nothing goes out as a nil element and an empty string as an
    ''' empty one, so the two can reach the server differently.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Collect_Messages__v4", ReplyAction:="http://tempuri.org/IService1/Collect_Messages__v4Response")>  _
    Function Collect_Messages__v4(ByVal The_Code As String, ByVal lID As Long, ByVal dt_stmap As String, ByVal handle As String) As Byte()

    ''' <summary>
    ''' The stamp is a Long here, so it can never be missing; an unset value goes out as 0.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Collect_Messages__v5", ReplyAction:="http://tempuri.org/IService1/Collect_Messages__v5Response")>  _
    Function Collect_Messages__v5(ByVal The_Code As String, ByVal lID As Long, ByVal dt_stmap As Long, ByVal handle As String) As Byte()

    ''' <summary>
    ''' v6 adds one channel number to the v4 parameters. The channel is a Long, so the contract does
    ''' not restrict which numbers are sent.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Collect_Messages__v6", ReplyAction:="http://tempuri.org/IService1/Collect_Messages__v6Response")>  _
    Function Collect_Messages__v6(ByVal The_Code As String, ByVal lID As Long, ByVal dt_stmap As String, ByVal handle As String, ByVal channel As Long) As Byte()

    ''' <summary>
    ''' Parameter names become the element names in the request body, so the spelling here must stay
    ''' as the service expects. Here the stamp is dt_stamp, while the versions above use dt_stmap.
    ''' Renaming a parameter breaks its match with the service even though the Action is unchanged.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Collect_Messages__Channels", ReplyAction:="http://tempuri.org/IService1/Collect_Messages__ChannelsResponse")>  _
    Function Collect_Messages__Channels(ByVal The_Code As String, ByVal lID As Long, ByVal dt_stamp As String, ByVal handle As String, ByVal channel1 As Long, ByVal channel2 As Long) As Byte()

    ''' <summary>
    ''' Same six parameters as Collect_Messages__Channels. Only the Action differs, so the choice
    ''' between the two is made by which method is called.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Collect_Messages__Channels__No_Users", ReplyAction:="http://tempuri.org/IService1/Collect_Messages__Channels__No_UsersResponse")>  _
    Function Collect_Messages__Channels__No_Users(ByVal The_Code As String, ByVal lID As Long, ByVal dt_stamp As String, ByVal handle As String, ByVal channel1 As Long, ByVal channel2 As Long) As Byte()

    ''' <summary>
    ''' Drops the stamp. __v2 below drops lID instead and keeps only a stamp string, so the two
    ''' calls cannot stand in for each other.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Collect_Messages__No_Users", ReplyAction:="http://tempuri.org/IService1/Collect_Messages__No_UsersResponse")>  _
    Function Collect_Messages__No_Users(ByVal The_Code As String, ByVal lID As Long, ByVal handle As String) As Byte()

    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Collect_Messages__No_Users__v2", ReplyAction:="http://tempuri.org/IService1/Collect_Messages__No_Users__v2Response")>  _
    Function Collect_Messages__No_Users__v2(ByVal The_Code As String, ByVal sdt_Stamp As String, ByVal handle As String) As Byte()

    ''' <summary>
    ''' A Sub with a ReplyAction is still request-reply, not one-way. The call blocks until the
    ''' service answers, and a service fault comes back here as an exception.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Enter_Chat", ReplyAction:="http://tempuri.org/IService1/Enter_ChatResponse")>  _
    Sub Enter_Chat(ByVal handle As String)

    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Leave_Chat", ReplyAction:="http://tempuri.org/IService1/Leave_ChatResponse")>  _
    Sub Leave_Chat(ByVal handle As String)

    ''' <summary>
    ''' Adds a Long channel to the handle. The unchannelled Enter_Chat and Leave_Chat take only the
    ''' handle and use Actions of their own.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Enter_Chat__v2", ReplyAction:="http://tempuri.org/IService1/Enter_Chat__v2Response")>  _
    Sub Enter_Chat__v2(ByVal handle As String, ByVal channel As Long)

    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Leave_Chat__v2", ReplyAction:="http://tempuri.org/IService1/Leave_Chat__v2Response")>  _
    Sub Leave_Chat__v2(ByVal handle As String, ByVal channel As Long)

    ''' <summary>
    ''' Takes no arguments, so the request body is an empty wrapper and the service alone produces
    ''' the returned name.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Create_Profile_Name", ReplyAction:="http://tempuri.org/IService1/Create_Profile_NameResponse")>  _
    Function Create_Profile_Name() As String

    ''' <summary>
    ''' Same three arguments as Post_Msg, but the body is a String. It is escaped as XML text
    ''' instead of base64-encoded, and it is dispatched to its own server routine.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Post_Msg__string", ReplyAction:="http://tempuri.org/IService1/Post_Msg__stringResponse")>  _
    Function Post_Msg__string(ByVal The_Code As String, ByVal The_Msg As String, ByVal Msg_By As String) As Boolean

    ''' <summary>
    ''' The channel parameter is spelled Channel, capitalised unlike the channel parameters above.
    ''' Since parameter names are element names, keep this spelling as it stands.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Post_Msg__v2", ReplyAction:="http://tempuri.org/IService1/Post_Msg__v2Response")>  _
    Function Post_Msg__v2(ByVal The_Code As String, ByVal The_Msg() As Byte, ByVal Msg_By As String, ByVal Channel As Long) As Boolean
End Interface
End Namespace

Namespace com.digital.torsarix.main
''' <summary>
''' Two interfaces named IService1 live in different VB namespaces. ConfigurationName carries the
''' full namespace path, so each one binds to its own endpoint entry.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.ServiceContractAttribute([Namespace]:="https://secure.dispatchrelay.example/arss/", ConfigurationName:="com.digital.torsarix.main.IService1")>  _
Public Interface IService1

    <System.ServiceModel.OperationContractAttribute(Action:="https://secure.dispatchrelay.example/arss/IService1/receiveXMLMessage", ReplyAction:="https://secure.dispatchrelay.example/arss/IService1/receiveXMLMessageResponse")>  _
    Function receiveXMLMessage(ByVal PsXMLMessage As String) As String

    ''' <summary>
    ''' Same string-in, string-out shape as receiveXMLMessage, but with a different Action, so the
    ''' service routes it to another operation. Only this contract declares PCD.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="https://secure.dispatchrelay.example/arss/IService1/PCD", ReplyAction:="https://secure.dispatchrelay.example/arss/IService1/PCDResponse")>  _
    Function PCD(ByVal PsXMLMessage As String) As String
End Interface
End Namespace

Namespace com.digital.torsarix.outbound
''' <summary>
''' No Namespace is set, so the default applies, matching the Action prefixes. This contract and the
''' test Iobound share every Action; which host is reached comes only from the endpoint entry that
''' ConfigurationName selects.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.ServiceContractAttribute(ConfigurationName:="com.digital.torsarix.outbound.Iobound")>  _
Public Interface Iobound

    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Iobound/DoWork", ReplyAction:="http://tempuri.org/Iobound/DoWorkResponse")>  _
    Sub DoWork(ByVal cid As String)

    ''' <summary>
    ''' is_GPS and is_Test are passed through as plain flags. Submit_Action__GPS has the same
    ''' parameters but its own Action, so setting is_GPS here does not switch to that server
    ''' routine.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Iobound/Submit_Action", ReplyAction:="http://tempuri.org/Iobound/Submit_ActionResponse")>  _
    Sub Submit_Action(ByVal packet As String, ByVal is_GPS As Boolean, ByVal is_Test As Boolean)

    ''' <summary>
    ''' The three times travel as strings in whatever format the caller supplies. lat and lon are
    ''' Decimal and go out as xs:decimal, so a value such as 41.8781 is sent with no binary
    ''' rounding. eta is an Integer here.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Iobound/Submit_GPS", ReplyAction:="http://tempuri.org/Iobound/Submit_GPSResponse")>  _
    Sub Submit_GPS(ByVal senttime As String, ByVal eventtype As String, ByVal eventtime As String, ByVal authorizationnumber As String, ByVal lat As Decimal, ByVal lon As Decimal, ByVal eta As Integer)

    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Iobound/Submit_Action__GPS", ReplyAction:="http://tempuri.org/Iobound/Submit_Action__GPSResponse")>  _
    Sub Submit_Action__GPS(ByVal packet As String, ByVal is_GPS As Boolean, ByVal is_Test As Boolean)

    ''' <summary>
    ''' Returns the service's Boolean; a failed call raises an exception instead of returning False.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Iobound/Submit_LOG", ReplyAction:="http://tempuri.org/Iobound/Submit_LOGResponse")>  _
    Function Submit_LOG(ByVal vendor_ID As String, ByVal is_Test As Boolean, ByVal toggle As Boolean) As Boolean

    ''' <summary>
    ''' Every argument is a String, including eta, which Submit_GPS sends as an Integer. A number
    ''' passed here must be formatted by the caller.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Iobound/Submit_RET", ReplyAction:="http://tempuri.org/Iobound/Submit_RETResponse")>  _
    Function Submit_RET(ByVal vendor_ID As String, ByVal is_Test As Boolean, ByVal respID As String, ByVal jobId As String, ByVal user As String, ByVal responce As String, ByVal eta As String) As Boolean
End Interface
End Namespace

Namespace com.digital.torsarix.test.outbound
''' <summary>
''' Each operation is declared twice, as a blocking method and as an Async method with the same
''' Action. WCF pairs each Async method with the method whose name lacks the suffix and treats them
''' as one operation, so the service receives identical requests whichever is called.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.ServiceContractAttribute(ConfigurationName:="com.digital.torsarix.test.outbound.Iobound")>  _
Public Interface Iobound

    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Iobound/DoWork", ReplyAction:="http://tempuri.org/Iobound/DoWorkResponse")>  _
    Sub DoWork(ByVal cid As String)

    ''' <summary>
    ''' Returns a plain Task because DoWork has no result. Awaiting it completes when the reply
    ''' arrives and rethrows any fault; if the Task is never awaited, that exception goes
    ''' unobserved.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Iobound/DoWork", ReplyAction:="http://tempuri.org/Iobound/DoWorkResponse")>  _
    Function DoWorkAsync(ByVal cid As String) As System.Threading.Tasks.Task

    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Iobound/Submit_Action", ReplyAction:="http://tempuri.org/Iobound/Submit_ActionResponse")>  _
    Sub Submit_Action(ByVal packet As String, ByVal is_GPS As Boolean, ByVal is_Test As Boolean)

    ''' <summary>
    ''' Awaiting this behaves like the blocking Submit_Action, but the calling thread is free while
    ''' the reply is pending.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Iobound/Submit_Action", ReplyAction:="http://tempuri.org/Iobound/Submit_ActionResponse")>  _
    Function Submit_ActionAsync(ByVal packet As String, ByVal is_GPS As Boolean, ByVal is_Test As Boolean) As System.Threading.Tasks.Task

    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Iobound/Submit_GPS", ReplyAction:="http://tempuri.org/Iobound/Submit_GPSResponse")>  _
    Sub Submit_GPS(ByVal senttime As String, ByVal eventtype As String, ByVal eventtime As String, ByVal authorizationnumber As String, ByVal lat As Decimal, ByVal lon As Decimal, ByVal eta As Integer)

    ''' <summary>
    ''' Same seven parameters and wire format as Submit_GPS. Only how the caller waits for the reply
    ''' differs.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Iobound/Submit_GPS", ReplyAction:="http://tempuri.org/Iobound/Submit_GPSResponse")>  _
    Function Submit_GPSAsync(ByVal senttime As String, ByVal eventtype As String, ByVal eventtime As String, ByVal authorizationnumber As String, ByVal lat As Decimal, ByVal lon As Decimal, ByVal eta As Integer) As System.Threading.Tasks.Task

    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Iobound/Submit_Action__GPS", ReplyAction:="http://tempuri.org/Iobound/Submit_Action__GPSResponse")>  _
    Sub Submit_Action__GPS(ByVal packet As String, ByVal is_GPS As Boolean, ByVal is_Test As Boolean)

    ''' <summary>
    ''' Shares its Action with Submit_Action__GPS, not with Submit_ActionAsync, so the server
    ''' routine is the __GPS one.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Iobound/Submit_Action__GPS", ReplyAction:="http://tempuri.org/Iobound/Submit_Action__GPSResponse")>  _
    Function Submit_Action__GPSAsync(ByVal packet As String, ByVal is_GPS As Boolean, ByVal is_Test As Boolean) As System.Threading.Tasks.Task

    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Iobound/Submit_LOG", ReplyAction:="http://tempuri.org/Iobound/Submit_LOGResponse")>  _
    Function Submit_LOG(ByVal vendor_ID As String, ByVal is_Test As Boolean, ByVal toggle As Boolean) As Boolean

    ''' <summary>
    ''' Awaiting this yields the same Boolean that the blocking Submit_LOG returns.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Iobound/Submit_LOG", ReplyAction:="http://tempuri.org/Iobound/Submit_LOGResponse")>  _
    Function Submit_LOGAsync(ByVal vendor_ID As String, ByVal is_Test As Boolean, ByVal toggle As Boolean) As System.Threading.Tasks.Task(Of Boolean)

    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Iobound/Submit_RET", ReplyAction:="http://tempuri.org/Iobound/Submit_RETResponse")>  _
    Function Submit_RET(ByVal vendor_ID As String, ByVal is_Test As Boolean, ByVal respID As String, ByVal jobId As String, ByVal user As String, ByVal responce As String, ByVal eta As String) As Boolean

    ''' <summary>
    ''' Task(Of Boolean) carries the same Boolean as Submit_RET. All seven string arguments are sent
    ''' exactly as given.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Iobound/Submit_RET", ReplyAction:="http://tempuri.org/Iobound/Submit_RETResponse")>  _
    Function Submit_RETAsync(ByVal vendor_ID As String, ByVal is_Test As Boolean, ByVal respID As String, ByVal jobId As String, ByVal user As String, ByVal responce As String, ByVal eta As String) As System.Threading.Tasks.Task(Of Boolean)

    ''' <summary>
    ''' Unlike Submit_GPS, this returns a String reply. Only the test contract declares it and
    ''' Submit_Lanmenix_NewJob.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Iobound/Submit_GPS_v2", ReplyAction:="http://tempuri.org/Iobound/Submit_GPS_v2Response")>  _
    Function Submit_GPS_v2(ByVal senttime As String, ByVal eventtype As String, ByVal eventtime As String, ByVal authorizationnumber As String, ByVal lat As Decimal, ByVal lon As Decimal, ByVal eta As Integer) As String

    ''' <summary>
    ''' Awaiting this yields the same String reply that the blocking Submit_GPS_v2 returns.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Iobound/Submit_GPS_v2", ReplyAction:="http://tempuri.org/Iobound/Submit_GPS_v2Response")>  _
    Function Submit_GPS_v2Async(ByVal senttime As String, ByVal eventtype As String, ByVal eventtime As String, ByVal authorizationnumber As String, ByVal lat As Decimal, ByVal lon As Decimal, ByVal eta As Integer) As System.Threading.Tasks.Task(Of String)

    ''' <summary>
    ''' jdata is a single string, so any structure inside it is packed and read by the two ends, not
    ''' by this contract. The String reply is whatever the service returns.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Iobound/Submit_Lanmenix_NewJob", ReplyAction:="http://tempuri.org/Iobound/Submit_Lanmenix_NewJobResponse")>  _
    Function Submit_Lanmenix_NewJob(ByVal jid As String, ByVal jdata As String) As String

    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Iobound/Submit_Lanmenix_NewJob", ReplyAction:="http://tempuri.org/Iobound/Submit_Lanmenix_NewJobResponse")>  _
    Function Submit_Lanmenix_NewJobAsync(ByVal jid As String, ByVal jdata As String) As System.Threading.Tasks.Task(Of String)
End Interface
End Namespace

Namespace com.gps
''' <summary>
''' Every operation takes an sCode string plus one or more Long identifiers. All results except the
''' flag update come back as Byte arrays. Nothing here gives their layout, so callers must unpack
''' them the way the service writes them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.ServiceContractAttribute(ConfigurationName:="com.gps.GPS_FetchI")>  _
Public Interface GPS_FetchI

    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GPS_FetchI/Collect_Points", ReplyAction:="http://tempuri.org/GPS_FetchI/Collect_PointsResponse")>  _
    Function Collect_Points(ByVal sCode As String, ByVal lID As Long) As Byte()

    ''' <summary>
    ''' dStart and dEnd go out as XML dateTime values carrying their Kind. Passing one local date
    ''' and one UTC date mixes two time bases in a single range.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GPS_FetchI/Collect_History", ReplyAction:="http://tempuri.org/GPS_FetchI/Collect_HistoryResponse")>  _
    Function Collect_History(ByVal sCode As String, ByVal lID As Long, ByVal dStart As Date, ByVal dEnd As Date) As Byte()

    ''' <summary>
    ''' lID is a Long array and is serialized as a repeated list. Nothing goes out as a nil element
    ''' and an empty array as an element with no items, so the two can reach the service
    ''' differently.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GPS_FetchI/Collect_Points__Lots", ReplyAction:="http://tempuri.org/GPS_FetchI/Collect_Points__LotsResponse")>  _
    Function Collect_Points__Lots(ByVal sCode As String, ByVal lID() As Long) As Byte()

    ''' <summary>
    ''' Reads the flag as bytes; Update_Flag__Disabled below writes it. Both take the same sCode and
    ''' lID pair.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GPS_FetchI/Load_Flag__Disabled", ReplyAction:="http://tempuri.org/GPS_FetchI/Load_Flag__DisabledResponse")>  _
    Function Load_Flag__Disabled(ByVal sCode As String, ByVal lID As Long) As Byte()

    ''' <summary>
    ''' The only operation here that returns a Boolean instead of bytes. dvalue is the new flag
    ''' value for the lID given.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GPS_FetchI/Update_Flag__Disabled", ReplyAction:="http://tempuri.org/GPS_FetchI/Update_Flag__DisabledResponse")>  _
    Function Update_Flag__Disabled(ByVal sCode As String, ByVal lID As Long, ByVal dvalue As Boolean) As Boolean

    ''' <summary>
    ''' Same parameters as Collect_Points, told apart only by Action, so the choice of server
    ''' routine is made by which method is called.
    ''' </summary>
    <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GPS_FetchI/Collect_Points__v2", ReplyAction:="http://tempuri.org/GPS_FetchI/Collect_Points__v2Response")>  _
    Function Collect_Points__v2(ByVal sCode As String, ByVal lID As Long) As Byte()
End Interface
End Namespace

Namespace com.Connect
''' <summary>
''' Handler for the completion event of the activation-code load call. Like the Insert and Update
''' handlers below, it takes sender first and a call-specific args object second.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub User_Profiles__Activation_Code__LoadCompletedEventHandler(ByVal sender As Object, ByVal e As User_Profiles__Activation_Code__LoadCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub User_Profiles__InsertCompletedEventHandler(ByVal sender As Object, ByVal e As User_Profiles__InsertCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub User_Profiles__UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As User_Profiles__UpdateCompletedEventArgs)
End Namespace

Namespace Reports_t
''' <summary>
''' Each delegate in this namespace pairs one report call with its own args type. A new report call
''' needs a matching delegate of the same sender-and-e shape.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__Accounting_ToDo_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__Accounting_ToDo_RequestCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__BCM_DetailCompletedEventHandler(ByVal sender As Object, ByVal e As report__BCM_DetailCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__Billing_800_CompletedEventHandler(ByVal sender As Object, ByVal e As report__Billing_800_CompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__Billing_BreakdownCompletedEventHandler(ByVal sender As Object, ByVal e As report__Billing_BreakdownCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__Billing_Breakdown__WebCompletedEventHandler(ByVal sender As Object, ByVal e As report__Billing_Breakdown__WebCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__CS_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__CS_RequestCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__Commissions_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__Commissions_RequestCompletedEventArgs)

''' <summary>
''' The CycleTime Delete, Insert, Load, Request and Update calls each have their own handler type,
''' so a single method cannot serve all five events unless its e parameter fits every args class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__CycleTime_DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As report__CycleTime_DeleteCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__CycleTime_InsertCompletedEventHandler(ByVal sender As Object, ByVal e As report__CycleTime_InsertCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__CycleTime_LoadCompletedEventHandler(ByVal sender As Object, ByVal e As report__CycleTime_LoadCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__CycleTime_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__CycleTime_RequestCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__CycleTime_UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As report__CycleTime_UpdateCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__Dispatch_CHourlyCompletedEventHandler(ByVal sender As Object, ByVal e As report__Dispatch_CHourlyCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__Dispatch_Count_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__Dispatch_Count_RequestCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__Dispatch_DVCompletedEventHandler(ByVal sender As Object, ByVal e As report__Dispatch_DVCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__Dispatch_HourlyCompletedEventHandler(ByVal sender As Object, ByVal e As report__Dispatch_HourlyCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__Dispatch_RankingCompletedEventHandler(ByVal sender As Object, ByVal e As report__Dispatch_RankingCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__DisputesCompletedEventHandler(ByVal sender As Object, ByVal e As report__DisputesCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__Dts_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__Dts_RequestCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__Event_LogCompletedEventHandler(ByVal sender As Object, ByVal e As report__Event_LogCompletedEventArgs)

''' <summary>
''' Separate from report__Event_Log because its completion carries a different args type, even
''' though both events belong to event-log calls.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__Event_Log__By_Tech_IDCompletedEventHandler(ByVal sender As Object, ByVal e As report__Event_Log__By_Tech_IDCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__Excel_DetailCompletedEventHandler(ByVal sender As Object, ByVal e As report__Excel_DetailCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__Excel_Detail_PPCompletedEventHandler(ByVal sender As Object, ByVal e As report__Excel_Detail_PPCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__LS_Shift_v2CompletedEventHandler(ByVal sender As Object, ByVal e As report__LS_Shift_v2CompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__Location__TotalsCompletedEventHandler(ByVal sender As Object, ByVal e As report__Location__TotalsCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__MarketingCompletedEventHandler(ByVal sender As Object, ByVal e As report__MarketingCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__Marketing_v2CompletedEventHandler(ByVal sender As Object, ByVal e As report__Marketing_v2CompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__Quote_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__Quote_RequestCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__Tax_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__Tax_RequestCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__TechLS_ShiftCompletedEventHandler(ByVal sender As Object, ByVal e As report__TechLS_ShiftCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__Tech_EventsCompletedEventHandler(ByVal sender As Object, ByVal e As report__Tech_EventsCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__Tech_Events_Collect_Call_InfoCompletedEventHandler(ByVal sender As Object, ByVal e As report__Tech_Events_Collect_Call_InfoCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__Tech_ShiftCompletedEventHandler(ByVal sender As Object, ByVal e As report__Tech_ShiftCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__Tech_Shift__TotalCompletedEventHandler(ByVal sender As Object, ByVal e As report__Tech_Shift__TotalCompletedEventArgs)

''' <summary>
''' The v2 handler is distinct from report__Tech_ShiftCompletedEventHandler, so a subscriber written
''' for one shift call does not fit the other's event.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__Tech_Shift_v2CompletedEventHandler(ByVal sender As Object, ByVal e As report__Tech_Shift_v2CompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__Techc_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__Techc_RequestCompletedEventArgs)

''' <summary>
''' Follows the same sender-and-e shape as every other handler in this namespace, typed to its own
''' args class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
Public Delegate Sub report__paysummary_RequestCompletedEventHandler(ByVal sender As Object, ByVal e As report__paysummary_RequestCompletedEventArgs)
End Namespace
