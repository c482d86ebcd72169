' Stand-in server (TPopServer): the maker's parts web service (Parts_p/parts.asmx, SOAP
' document/literal, the client's Parts_p proxy at Path_Web) and the two web methods of the reports
' service (Reports_p/reports.asmx) that the parts reports call: Parts Detail
' (frm_Report__Part_Details: Load and Stored__Parts a location) and Parts Invoiced
' (frm_Report__Parts_Invoiced: Load a location, then Invoiced__Parts a technician). Nothing the
' program saves here keeps a part: the inventory items and the parts a call used are kept only by
' the inventory screens, which nothing opens; the part groups (Location_Settings 5500-5520) are
' groups, not parts; a call's close packet keeps only the parts' amounts. So each answer is the
' screen's empty list (no records), which the screens show as no parts and no rows.
Imports System.ServiceModel

''' <summary>The Parts_p proxy's one web method (namespace and action as its SoapDocumentMethod attribute names them).</summary>
<ServiceContract(Namespace:="http://wser.telsania.com/pulsar/actions/")>
Public Interface IParts
    <OperationContract(Action:="http://wser.telsania.com/pulsar/actions/Load")>
    Function Load(sCode As String, Loc_ID As Single) As String
End Interface

''' <summary>The Reports_p web methods of the parts reports, under the proxy's namespace for them (the reports address).</summary>
<ServiceContract(Namespace:="http://wser.telsania.com/pulsar/actions/")>
Public Interface IReports_Parts
    <OperationContract(Action:="http://wser.telsania.com/pulsar/actions/Stored__Parts")>
    Function Stored__Parts(sCode As String, oLoc As Single, oStart As Date, oEnd As Date) As String
    <OperationContract(Action:="http://wser.telsania.com/pulsar/actions/Invoiced__Parts")>
    Function Invoiced__Parts(sCode As String, sTech_ID As String, oStart As Date, oEnd As Date) As String
End Interface

<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single, ConcurrencyMode:=ConcurrencyMode.Multiple)>
Public Class Parts_Service
    Implements IParts

    ''' <summary>The location's parts catalogue ("name`part ID`number`" a part): none is kept.</summary>
    Public Function Load(sCode As String, Loc_ID As Single) As String Implements IParts.Load
        Return ""
    End Function
End Class

Partial Public Class Reports_Service
    Implements IReports_Parts

    ''' <summary>The parts used at the location in the range ("part 0Li] qty 0Li] tech 0Li]" then "N/!Z2" each): none is kept.</summary>
    Public Function Stored__Parts(sCode As String, oLoc As Single, oStart As Date, oEnd As Date) As String Implements IReports_Parts.Stored__Parts
        Return ""
    End Function
    ''' <summary>The parts the technician invoiced in the range (a record a part of a call, "N/!Z2" after each): none is kept.</summary>
    Public Function Invoiced__Parts(sCode As String, sTech_ID As String, oStart As Date, oEnd As Date) As String Implements IReports_Parts.Invoiced__Parts
        Return ""
    End Function
End Class
