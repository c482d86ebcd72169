Namespace PRIRELOR.Digital
Public Class VehicleInfo__Detail
    Public Year As String
    Public Color As String
    Public Make As String
    Public Model As String
    Public Lic As String
    Public State As String
    Public VIN As String
    Public VehicleType As String
    Public FuelType As String
    Public Odometer As String
    Public EngType As String
    Public TrailerWt As String
    Public TrailerCont As String
    Public AdditionalInfo As String
    Private Const key_mid As String = "X9X<"
    Private Const key_end As String = "%LWiO"
    ''' <summary>
    ''' Copies the text of each child element whose name matches a field. Unknown elements are
    ''' skipped, and a repeated element overwrites the earlier one. A field with no matching element
    ''' keeps its previous value, so reusing an instance can mix old and new data.
    ''' </summary>
    Public Sub Import_XML(ByRef mn As Xml.XmlNode)
        For Each sn As Xml.XmlNode In mn.ChildNodes
            Select Case sn.Name
                Case "Year" : Year = sn.InnerText
                Case "Color" : Color = sn.InnerText
                Case "Make" : Make = sn.InnerText
                Case "Model" : Model = sn.InnerText
                Case "Lic" : Lic = sn.InnerText
                Case "State" : State = sn.InnerText
                Case "VIN" : VIN = sn.InnerText
                Case "VehicleType" : VehicleType = sn.InnerText
                Case "FuelType" : FuelType = sn.InnerText
                Case "Odometer" : Odometer = sn.InnerText
                Case "EngType" : EngType = sn.InnerText
                Case "TrailerWt" : TrailerWt = sn.InnerText
                Case "TrailerCont" : TrailerCont = sn.InnerText
                Case "AdditionalInfo" : AdditionalInfo = sn.InnerText
            End Select
        Next
    End Sub
    ''' <summary>
    ''' Concatenates every field followed by key_mid, then appends key_end. A field still Nothing is
    ''' concatenated as empty text, so it still takes its slot. With Year "2010", Color "Red" and
    ''' the rest unset, the result is "2010", key_mid, "Red", key_mid, then twelve more bare key_mid
    ''' and finally key_end.
    ''' </summary>
    Public Function Compile() As String
        Dim sResp As String = ""
        sResp &= Year & key_mid
        sResp &= Color & key_mid
        sResp &= Make & key_mid
        sResp &= Model & key_mid
        sResp &= Lic & key_mid
        sResp &= State & key_mid
        sResp &= VIN & key_mid
        sResp &= VehicleType & key_mid
        sResp &= FuelType & key_mid
        sResp &= Odometer & key_mid
        sResp &= EngType & key_mid
        sResp &= TrailerWt & key_mid
        sResp &= TrailerCont & key_mid
        sResp &= AdditionalInfo & key_mid
        sResp &= key_end
        Return sResp
    End Function
    ''' <summary>
    ''' Takes the block text up to key_end, then pulls one piece per field from it in Compile's
    ''' order. sBlock is ByRef and passed straight to Cut, so any change Cut makes to it reaches the
    ''' caller.
    ''' </summary>
    Public Sub DeCompile(ByRef sBlock As String)
        Dim sTmp As String = mod_General.Cut(sBlock, key_end)
        ' These repeated Cut calls on the same sTmp rely on Cut advancing through it. Reordering
        ' these lines would assign values to the wrong fields.
        Year = mod_General.Cut(sTmp, key_mid)
        Color = mod_General.Cut(sTmp, key_mid)
        Make = mod_General.Cut(sTmp, key_mid)
        Model = mod_General.Cut(sTmp, key_mid)
        Lic = mod_General.Cut(sTmp, key_mid)
        State = mod_General.Cut(sTmp, key_mid)
        VIN = mod_General.Cut(sTmp, key_mid)
        VehicleType = mod_General.Cut(sTmp, key_mid)
        FuelType = mod_General.Cut(sTmp, key_mid)
        Odometer = mod_General.Cut(sTmp, key_mid)
        EngType = mod_General.Cut(sTmp, key_mid)
        TrailerWt = mod_General.Cut(sTmp, key_mid)
        TrailerCont = mod_General.Cut(sTmp, key_mid)
        AdditionalInfo = mod_General.Cut(sTmp, key_mid)
    End Sub
End Class
Public Class IncAddress__Detail
    Public TimeZone As String
    Public Addr1 As String
    Public Addr2 As String
    Public City As String
    Public State As String
    Public Zip As String
    Public CrsStr1 As String
    Public CrsStr2 As String
    Public CallBox As String
    Public Landmark As String
    Public MileMarker As String
    Public LocCode As String
    Public DriverLoc As String
    Public DriverETA As String
    Public SafeLoc As String
    Public Median As String
    Public RtShoulder As String
    Public DirTravel As String
    Public PersonsInCar As String
    Public OnOffRamp As String
    Public ExitNum As String
    Public Lat As String
    Public Lon As String
    Public GeoDatum As String
    Private Const key_mid As String = "aHz)"
    Private Const key_end As String = "b80bD"
    ''' <summary>
    ''' Matches element names exactly against the case labels. Elements absent from the XML leave
    ''' the corresponding fields unchanged.
    ''' </summary>
    Public Sub Import_XML(ByRef mn As Xml.XmlNode)
        For Each sn As Xml.XmlNode In mn.ChildNodes
            Select Case sn.Name
                Case "TimeZone" : TimeZone = sn.InnerText
                Case "Addr1" : Addr1 = sn.InnerText
                Case "Addr2" : Addr2 = sn.InnerText
                Case "City" : City = sn.InnerText
                Case "State" : State = sn.InnerText
                Case "Zip" : Zip = sn.InnerText
                Case "CrsStr1" : CrsStr1 = sn.InnerText
                Case "CrsStr2" : CrsStr2 = sn.InnerText
                Case "CallBox" : CallBox = sn.InnerText
                Case "Landmark" : Landmark = sn.InnerText
                Case "MileMarker" : MileMarker = sn.InnerText
                Case "LocCode" : LocCode = sn.InnerText
                Case "DriverLoc" : DriverLoc = sn.InnerText
                Case "DriverETA" : DriverETA = sn.InnerText
                Case "SafeLoc" : SafeLoc = sn.InnerText
                Case "Median" : Median = sn.InnerText
                Case "RtShoulder" : RtShoulder = sn.InnerText
                Case "DirTravel" : DirTravel = sn.InnerText
                Case "PersonsInCar" : PersonsInCar = sn.InnerText
                Case "OnOffRamp" : OnOffRamp = sn.InnerText
                Case "ExitNum" : ExitNum = sn.InnerText
                Case "Lat" : Lat = sn.InnerText
                Case "Lon" : Lon = sn.InnerText
                Case "GeoDatum" : GeoDatum = sn.InnerText
            End Select
        Next
    End Sub
    Public Function Compile() As String
        Dim sResp As String = ""
        sResp &= TimeZone & key_mid
        sResp &= Addr1 & key_mid
        sResp &= Addr2 & key_mid
        sResp &= City & key_mid
        sResp &= State & key_mid
        sResp &= Zip & key_mid
        sResp &= CrsStr1 & key_mid
        sResp &= CrsStr2 & key_mid
        sResp &= CallBox & key_mid
        sResp &= Landmark & key_mid
        sResp &= MileMarker & key_mid
        sResp &= LocCode & key_mid
        sResp &= DriverLoc & key_mid
        sResp &= DriverETA & key_mid
        sResp &= SafeLoc & key_mid
        sResp &= Median & key_mid
        sResp &= RtShoulder & key_mid
        sResp &= DirTravel & key_mid
        sResp &= PersonsInCar & key_mid
        sResp &= OnOffRamp & key_mid
        sResp &= ExitNum & key_mid
        sResp &= Lat & key_mid
        sResp &= Lon & key_mid
        sResp &= GeoDatum & key_mid
        sResp &= key_end
        Return sResp
    End Function
    ''' <summary>
    ''' Reads the fields back in the same order Compile wrote them. Adding a field means inserting
    ''' it at matching positions in both methods, or every later field shifts.
    ''' </summary>
    Public Sub DeCompile(ByRef sBlock As String)
        Dim sTmp As String = mod_General.Cut(sBlock, key_end)
        TimeZone = mod_General.Cut(sTmp, key_mid)
        Addr1 = mod_General.Cut(sTmp, key_mid)
        Addr2 = mod_General.Cut(sTmp, key_mid)
        City = mod_General.Cut(sTmp, key_mid)
        State = mod_General.Cut(sTmp, key_mid)
        Zip = mod_General.Cut(sTmp, key_mid)
        CrsStr1 = mod_General.Cut(sTmp, key_mid)
        CrsStr2 = mod_General.Cut(sTmp, key_mid)
        CallBox = mod_General.Cut(sTmp, key_mid)
        Landmark = mod_General.Cut(sTmp, key_mid)
        MileMarker = mod_General.Cut(sTmp, key_mid)
        LocCode = mod_General.Cut(sTmp, key_mid)
        DriverLoc = mod_General.Cut(sTmp, key_mid)
        DriverETA = mod_General.Cut(sTmp, key_mid)
        SafeLoc = mod_General.Cut(sTmp, key_mid)
        Median = mod_General.Cut(sTmp, key_mid)
        RtShoulder = mod_General.Cut(sTmp, key_mid)
        DirTravel = mod_General.Cut(sTmp, key_mid)
        PersonsInCar = mod_General.Cut(sTmp, key_mid)
        OnOffRamp = mod_General.Cut(sTmp, key_mid)
        ExitNum = mod_General.Cut(sTmp, key_mid)
        Lat = mod_General.Cut(sTmp, key_mid)
        Lon = mod_General.Cut(sTmp, key_mid)
        GeoDatum = mod_General.Cut(sTmp, key_mid)
    End Sub
End Class
''' <summary>
''' Response message record with 12 string fields, handled with the same three-form pattern.
''' </summary>
Public Class RSPMessage__Detail
    Public JobID As String
    Public MotorClubResponseCode As String
    Public AuthorizationNumber As String
    Public MemberID As String
    Public MemberCallBackNum As String
    Public BenefitMileLimit As String
    Public BenefitDollarLimit As String
    Public OverMileageRate As String
    Public ExpectedTowMiles As String
    Public CashPaymentOnly As String
    Public Co_PayAmount As String
    Public Remarks As String
    Private Const key_mid As String = "-l;m"
    Private Const key_end As String = "$q+Y)"
    ''' <summary>
    ''' XML element names are matched to fields one to one, except for Co-PayAmount.
    ''' </summary>
    Public Sub Import_XML(ByRef mn As Xml.XmlNode)
        For Each sn As Xml.XmlNode In mn.ChildNodes
            Select Case sn.Name
                Case "JobID" : JobID = sn.InnerText
                Case "MotorClubResponseCode" : MotorClubResponseCode = sn.InnerText
                Case "AuthorizationNumber" : AuthorizationNumber = sn.InnerText
                Case "MemberID" : MemberID = sn.InnerText
                Case "MemberCallBackNum" : MemberCallBackNum = sn.InnerText
                Case "BenefitMileLimit" : BenefitMileLimit = sn.InnerText
                Case "BenefitDollarLimit" : BenefitDollarLimit = sn.InnerText
                Case "OverMileageRate" : OverMileageRate = sn.InnerText
                Case "ExpectedTowMiles" : ExpectedTowMiles = sn.InnerText
                Case "CashPaymentOnly" : CashPaymentOnly = sn.InnerText
                ' The element name has a hyphen, which a VB identifier cannot contain, so it maps
                ' to Co_PayAmount. Changing either spelling breaks the match.
                Case "Co-PayAmount" : Co_PayAmount = sn.InnerText
                Case "Remarks" : Remarks = sn.InnerText
            End Select
        Next
    End Sub
    ''' <summary>
    ''' Emits 12 fields with key_mid after each, plus key_end. Remarks, as the last field, still
    ''' gets a trailing key_mid.
    ''' </summary>
    Public Function Compile() As String
        Dim sResp As String = ""
        sResp &= JobID & key_mid
        sResp &= MotorClubResponseCode & key_mid
        sResp &= AuthorizationNumber & key_mid
        sResp &= MemberID & key_mid
        sResp &= MemberCallBackNum & key_mid
        sResp &= BenefitMileLimit & key_mid
        sResp &= BenefitDollarLimit & key_mid
        sResp &= OverMileageRate & key_mid
        sResp &= ExpectedTowMiles & key_mid
        sResp &= CashPaymentOnly & key_mid
        sResp &= Co_PayAmount & key_mid
        sResp &= Remarks & key_mid
        sResp &= key_end
        Return sResp
    End Function
    ''' <summary>
    ''' Assigns pieces by position from JobID through Remarks, in the same sequence Compile writes
    ''' them.
    ''' </summary>
    Public Sub DeCompile(ByRef sBlock As String)
        Dim sTmp As String = mod_General.Cut(sBlock, key_end)
        JobID = mod_General.Cut(sTmp, key_mid)
        MotorClubResponseCode = mod_General.Cut(sTmp, key_mid)
        AuthorizationNumber = mod_General.Cut(sTmp, key_mid)
        MemberID = mod_General.Cut(sTmp, key_mid)
        MemberCallBackNum = mod_General.Cut(sTmp, key_mid)
        BenefitMileLimit = mod_General.Cut(sTmp, key_mid)
        BenefitDollarLimit = mod_General.Cut(sTmp, key_mid)
        OverMileageRate = mod_General.Cut(sTmp, key_mid)
        ExpectedTowMiles = mod_General.Cut(sTmp, key_mid)
        CashPaymentOnly = mod_General.Cut(sTmp, key_mid)
        Co_PayAmount = mod_General.Cut(sTmp, key_mid)
        Remarks = mod_General.Cut(sTmp, key_mid)
    End Sub
End Class
''' <summary>
''' Destination record with 10 string fields. Lat, Lon and GeoDatum are kept as plain text, like
''' every other field, with no numeric parsing.
''' </summary>
Public Class DestAddr__Detail
    Public LocInfo As String
    Public Addr1 As String
    Public Addr2 As String
    Public City As String
    Public State As String
    Public Zip As String
    Public Phone As String
    Public Lat As String
    Public Lon As String
    Public GeoDatum As String
    Private Const key_mid As String = "ZpJz"
    Private Const key_end As String = "|u+iC"
    ''' <summary>
    ''' Copies matching child element text into the fields. Names not listed are ignored, and later
    ''' duplicates win.
    ''' </summary>
    Public Sub Import_XML(ByRef mn As Xml.XmlNode)
        For Each sn As Xml.XmlNode In mn.ChildNodes
            Select Case sn.Name
                Case "LocInfo" : LocInfo = sn.InnerText
                Case "Addr1" : Addr1 = sn.InnerText
                Case "Addr2" : Addr2 = sn.InnerText
                Case "City" : City = sn.InnerText
                Case "State" : State = sn.InnerText
                Case "Zip" : Zip = sn.InnerText
                Case "Phone" : Phone = sn.InnerText
                Case "Lat" : Lat = sn.InnerText
                Case "Lon" : Lon = sn.InnerText
                Case "GeoDatum" : GeoDatum = sn.InnerText
            End Select
        Next
    End Sub
    ''' <summary>
    ''' Builds the block from the 10 fields in declaration order, each followed by key_mid, then
    ''' closes it with key_end.
    ''' </summary>
    Public Function Compile() As String
        Dim sResp As String = ""
        sResp &= LocInfo & key_mid
        sResp &= Addr1 & key_mid
        sResp &= Addr2 & key_mid
        sResp &= City & key_mid
        sResp &= State & key_mid
        sResp &= Zip & key_mid
        sResp &= Phone & key_mid
        sResp &= Lat & key_mid
        sResp &= Lon & key_mid
        sResp &= GeoDatum & key_mid
        sResp &= key_end
        Return sResp
    End Function
    ''' <summary>
    ''' Splits the text before key_end into the 10 fields by position. The order must match
    ''' Compile's.
    ''' </summary>
    Public Sub DeCompile(ByRef sBlock As String)
        Dim sTmp As String = mod_General.Cut(sBlock, key_end)
        LocInfo = mod_General.Cut(sTmp, key_mid)
        Addr1 = mod_General.Cut(sTmp, key_mid)
        Addr2 = mod_General.Cut(sTmp, key_mid)
        City = mod_General.Cut(sTmp, key_mid)
        State = mod_General.Cut(sTmp, key_mid)
        Zip = mod_General.Cut(sTmp, key_mid)
        Phone = mod_General.Cut(sTmp, key_mid)
        Lat = mod_General.Cut(sTmp, key_mid)
        Lon = mod_General.Cut(sTmp, key_mid)
        GeoDatum = mod_General.Cut(sTmp, key_mid)
    End Sub
End Class
End Namespace
