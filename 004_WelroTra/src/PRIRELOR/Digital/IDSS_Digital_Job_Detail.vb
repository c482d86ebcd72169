Imports WelroTra.PRIRELOR.Digital
Namespace PRIRELOR.Digital
    Public Class Digital_Job_Detail
        Public DDMessageHeader As DDMessageHeader__Detail
        Public PaymentInfo As PaymentInfo__Detail
        Public AccountInfo As AccountInfo__Detail
        Public JobInfo As JobInfo__Detail
        Public VehicleInfo As VehicleInfo__Detail
        Public IncAddr As IncAddress__Detail
        Public DestAddr As DestAddr__Detail
        Public RSPMessage As RSPMessage__Detail
        ''' <summary>
        ''' Every class uses its own key_mid/key_end pair, so the markers of a nested block never
        ''' match the markers of the block around it. No field value may contain any of these marker
        ''' strings, or the field boundaries shift when the string is unpacked.
        ''' </summary>
        Const key_mid = "ZWqs"
        Const key_end = "s]78Z"
        ''' <summary>
        ''' Each section block is followed by key_mid, and key_end closes the whole record. Every
        ''' section object must be non-Nothing. String fields that are Nothing are written as empty
        ''' text.
        ''' </summary>
        Public Function Compile() As String
            Return ("" + DDMessageHeader.Compile() + key_mid + PaymentInfo.Compile() + key_mid + AccountInfo.Compile() + key_mid + JobInfo.Compile() + key_mid + VehicleInfo.Compile() + key_mid + IncAddr.Compile() + key_mid + DestAddr.Compile() + key_mid + RSPMessage.Compile() + key_mid + key_end)
        End Function
        Sub DeCompile(ByRef sBlock As String)
            Me.DDMessageHeader = New DDMessageHeader__Detail
            Me.DDMessageHeader.ERRMessage = New ERRMessage__Detail
            Me.PaymentInfo = New PaymentInfo__Detail
            Me.AccountInfo = New AccountInfo__Detail
            Me.AccountInfo.MailAddr = New MailAddr__Detail
            Me.JobInfo = New JobInfo__Detail
            Me.VehicleInfo = New VehicleInfo__Detail


            Me.IncAddr = New IncAddress__Detail
            Me.DestAddr = New DestAddr__Detail
            Me.RSPMessage = New RSPMessage__Detail
            Dim s As String
            ' The outer key_end is handled first. The section cuts below work only on s, which
            ' must hold the eight blocks in the order Compile wrote them.
            s = Cut(sBlock, key_end)
            ' Sections must be read in exactly the order Compile writes them. Moving one line here
            ' without moving it in Compile puts every later section in the wrong object.
            DDMessageHeader.DeCompile(Cut(s, key_mid))
            PaymentInfo.DeCompile(Cut(s, key_mid))
            AccountInfo.DeCompile(Cut(s, key_mid))
            JobInfo.DeCompile(Cut(s, key_mid))
            VehicleInfo.DeCompile(Cut(s, key_mid))
            IncAddr.DeCompile(Cut(s, key_mid))
            DestAddr.DeCompile(Cut(s, key_mid))
            RSPMessage.DeCompile(Cut(s, key_mid))

        End Sub
        ''' <summary>
        ''' Fills the sections from a DDMessage XML document, replacing earlier contents. RSPMessage
        ''' is not replaced here, so it keeps whatever object it held before.
        ''' </summary>
        Public Sub Import_XML(ByRef s As String)
            ' ERRMessage and MailAddr are created here because the header and account importers
            ' write into them directly. Without them, an XML body containing an ERRMessage or
            ' MailAddr element would throw a NullReferenceException.
            Me.DDMessageHeader = New DDMessageHeader__Detail
            Me.DDMessageHeader.ERRMessage = New ERRMessage__Detail
            Me.PaymentInfo = New PaymentInfo__Detail
            Me.AccountInfo = New AccountInfo__Detail
            Me.AccountInfo.MailAddr = New MailAddr__Detail
            Me.JobInfo = New JobInfo__Detail
            Me.VehicleInfo = New VehicleInfo__Detail
            Me.IncAddr = New IncAddress__Detail

            Me.DestAddr = New DestAddr__Detail
            Dim doc As New Xml.XmlDocument

            ' Malformed XML makes LoadXml throw an XmlException. By then the sections have already
            ' been swapped for empty objects.
            doc.LoadXml(s)
            ' Only a top-level element named DDMessage is read. Unknown elements are ignored. A
            ' section missing from the body stays as a fresh object with Nothing fields.
            For Each mn As Xml.XmlNode In doc.ChildNodes
                ' XmlNode.Name includes any namespace prefix, so a prefixed root element does not
                ' match and nothing is imported. The XML declaration and any comments in
                ' doc.ChildNodes are passed over by the same test.
                If mn.Name = "DDMessage" Then
                    For Each m As Xml.XmlNode In mn.ChildNodes
                        If m.Name = "DSPMessageBody" Then
                            For Each n As Xml.XmlNode In m.ChildNodes
                                ' Sections are matched by element name, so their order in the XML
                                ' does not matter. If a section element appears twice, the second
                                ' call writes into the same object. Fields the second element
                                ' holds overwrite the first element's values, and fields it lacks
                                ' keep them.
                                Select Case n.Name
                                    Case "AccountInfo"
                                        Me.AccountInfo.Import_XML(n)
                                    Case "JobInfo"
                                        Me.JobInfo.Import_XML(n)
                                    Case "VehicleInfo"
                                        Me.VehicleInfo.Import_XML(n)
                                    Case "IncAddr"
                                        Me.IncAddr.Import_XML(n)
                                    Case "DestAddr"
                                        Me.DestAddr.Import_XML(n)
                                    Case "PaymentInfo"
                                        Me.PaymentInfo.Import_XML(n)
                                End Select
                            Next

                        End If
                        ' The header is a sibling of DSPMessageBody, not a child of it.
                        If m.Name = "DDMessageHeader" Then
                            ' Children are visited in document order, so a header placed after the
                            ' body is still read. If several DDMessageHeader elements appear, the
                            ' later one's values win for the fields it contains.
                            Me.DDMessageHeader.Import_XML(m)
                        End If

                    Next

                End If
            Next
        End Sub
    End Class
   
    ''' <summary>
    ''' Error details nested inside the header, packed as two fields. Its markers differ from the
    ''' header's, so its whole block, key_end included, sits inside a single header field.
    ''' </summary>
    Public Class ERRMessage__Detail
        Public ErrorDescription As String
        Public ErrorCode As String
        Const key_mid = "DCL^"
        Const key_end = "Sa:.["
        ''' <summary>
        ''' A repeated child element overwrites the value taken from the earlier one.
        ''' </summary>
        Sub Import_XML(ByRef mn As Xml.XmlNode)
            ' InnerText joins the text of all descendants, so any markup inside a field is
            ' flattened to plain text. An empty element gives an empty string, not Nothing.
            For Each m As Xml.XmlNode In mn.ChildNodes
                Select Case m.Name
                    Case "ErrorDescription"
                        Me.ErrorDescription = m.InnerText
                    Case "ErrorCode"
                        Me.ErrorCode = m.InnerText
                End Select
            Next

        End Sub
        Public Function Compile() As String
            ' Example: description "X" and code "12" pack to "X" + "DCL^" + "12" + "DCL^" +
            ' "Sa:.[".
            Return ("" + Me.ErrorDescription + key_mid + Me.ErrorCode + key_mid + key_end)
        End Function
        Public Sub DeCompile(ByRef sBlock As String)
            ' Compile writes a Nothing field and an empty one identically, so after a round trip
            ' the two cannot be told apart.
            Dim s As String = Cut(sBlock, key_end)
            Me.ErrorDescription = Cut(s, key_mid)
            Me.ErrorCode = Cut(s, key_mid)
        End Sub
    End Class

    ''' <summary>
    ''' Message header with six text fields and the nested ERRMessage. This class never creates
    ''' ERRMessage. Digital_Job_Detail creates it before importing or unpacking, and Compile needs
    ''' it to be set.
    ''' </summary>
    Public Class DDMessageHeader__Detail
        Public ContractorID As String
        Public TransType As String
        Public TriggerType As String
        Public ACKMessage As String
        Public ResponseID As String
        Public Key As String
        Public ERRMessage As ERRMessage__Detail
        Const key_mid = "7=9p"
        Const key_end = "q|qI:"
        Public Sub Import_XML(ByRef mn As Xml.XmlNode)
            For Each m As Xml.XmlNode In mn.ChildNodes
                Select Case m.Name
                    Case "ContractorID"
                        Me.ContractorID = m.InnerText
                    Case "TransType"
                        Me.TransType = m.InnerText
                    Case "ResponseID"
                        Me.ResponseID = m.InnerText
                    Case "Key"
                        Me.Key = m.InnerText
                    Case "TriggerType"
                        Me.TriggerType = m.InnerText
                    Case "ACKMessage"
                        Me.ACKMessage = m.InnerText
                    Case "ERRMessage"
                        ' Only a header with an ERRMessage child reaches this call. A header
                        ' without one leaves the pre-created ERRMessage with Nothing fields.
                        Me.ERRMessage.Import_XML(m)
                End Select
            Next

        End Sub
        Public Function Compile() As String
            ' The packed order is ContractorID, TransType, TriggerType, ACKMessage, ERRMessage,
            ' ResponseID, Key, which is not the declaration order. For example, ContractorID "A"
            ' with every other field empty packs to
            ' "A7=9p7=9p7=9p7=9pDCL^DCL^Sa:.[7=9p7=9p7=9pq|qI:".
            Return ("" + Me.ContractorID + key_mid + Me.TransType + key_mid + Me.TriggerType + key_mid + Me.ACKMessage + key_mid + Me.ERRMessage.Compile() + key_mid + Me.ResponseID + key_mid + Me.Key + key_mid + key_end)
        End Function
        Public Sub DeCompile(ByRef sBlock As String)
            Dim s As String = Cut(sBlock, key_end)
            Me.ContractorID = Cut(s, key_mid)
            Me.TransType = Cut(s, key_mid)
            Me.TriggerType = Cut(s, key_mid)
            Me.ACKMessage = Cut(s, key_mid)
            ' The fifth field holds the complete ERRMessage block. It is unpacked by ERRMessage
            ' itself, not stored as text.
            Me.ERRMessage.DeCompile(Cut(s, key_mid))
            ' ResponseID and Key follow the ERRMessage block. They keep their positions when
            ' ERRMessage's layout changes, as long as ERRMessage's output never contains "7=9p".
            Me.ResponseID = Cut(s, key_mid)
            Me.Key = Cut(s, key_mid)

        End Sub
    End Class
    ''' <summary>
    ''' Payment details, all kept as text. Amounts, the expiry date and the cash-call value are
    ''' neither parsed nor checked, so whatever format the XML carries is stored and packed
    ''' unchanged.
    ''' </summary>
    Public Class PaymentInfo__Detail
        Public PONum As String
        Public QuotePrice As String
        Public AmntPaid As String
        Public PayType As String
        Public Auth As String
        Public ExpDate As String
        Public PayRef As String
        Public CashCall As String

        Const key_mid = "CpzE"
        Const key_end = "L%+|s"
        Public Sub Import_XML(ByRef mn As Xml.XmlNode)
            For Each m As Xml.XmlNode In mn.ChildNodes
                Select Case m.Name
                    Case "PONum"
                        Me.PONum = m.InnerText
                    Case "QuotePrice"
                        Me.QuotePrice = m.InnerText
                    Case "AmntPaid"
                        Me.AmntPaid = m.InnerText
                    Case "PayType"
                        Me.PayType = m.InnerText
                    Case "Auth"
                        Me.Auth = m.InnerText
                    Case "ExpDate"
                        Me.ExpDate = m.InnerText
                    Case "PayRef"
                        Me.PayRef = m.InnerText
                    Case "CashCall"
                        Me.CashCall = m.InnerText

                End Select
            Next

        End Sub
        Public Function Compile() As String
            ' Eight fields, each followed by key_mid, then key_end. An object with every field
            ' empty packs to "CpzE" eight times followed by "L%+|s".
            Return ("" + Me.PONum + key_mid + Me.QuotePrice + key_mid + Me.AmntPaid + key_mid +
                    Me.PayType + key_mid + Me.Auth + key_mid + Me.ExpDate + key_mid + Me.PayRef + key_mid + Me.CashCall + key_mid + key_end)
        End Function
        Public Sub DeCompile(ByRef sBlock As String)
            Dim s As String
            s = Cut(sBlock, key_end)
            Me.PONum = Cut(s, key_mid)
            Me.QuotePrice = Cut(s, key_mid)
            Me.AmntPaid = Cut(s, key_mid)
            Me.PayType = Cut(s, key_mid)
            Me.Auth = Cut(s, key_mid)
            Me.ExpDate = Cut(s, key_mid)
            Me.PayRef = Cut(s, key_mid)
            Me.CashCall = Cut(s, key_mid)

        End Sub
    End Class
    ''' <summary>
    ''' Mailing address nested inside AccountInfo. Its markers differ from AccountInfo's, so the
    ''' whole address block, key_end included, sits inside a single account field.
    ''' </summary>
    Public Class MailAddr__Detail
        Public Addr1 As String
        Public Addr2 As String
        Public City As String
        Public State As String
        Public Zip As String
        Public Phone As String
        Const key_mid = "Dj>D"
        Const key_end = "Mk_L#"
        Public Sub Import_XML(ByRef mn As Xml.XmlNode)
            For Each m As Xml.XmlNode In mn.ChildNodes
                Select Case m.Name
                    Case "Addr1"
                        Me.Addr1 = m.InnerText
                    Case "Addr2"
                        Me.Addr2 = m.InnerText
                    Case "City"
                        Me.City = m.InnerText
                    Case "State"
                        Me.State = m.InnerText
                    Case "Zip"
                        Me.Zip = m.InnerText
                    Case "Phone"
                        Me.Phone = m.InnerText
                End Select
            Next

        End Sub
        Public Function Compile() As String
            ' Six fields, then key_end. For example, Addr1 "1" and City "C" with the others empty
            ' pack to "1Dj>DDj>DCDj>DDj>DDj>DDj>DMk_L#".
            Return ("" + Me.Addr1 + key_mid + Me.Addr2 + key_mid + Me.City + key_mid + Me.State + key_mid + Me.Zip + key_mid + Me.Phone + key_mid + key_end)
        End Function
        Public Sub DeCompile(ByRef sBlock As String)
            Dim s As String = Cut(sBlock, key_end)
            Me.Addr1 = Cut(s, key_mid)
            Me.Addr2 = Cut(s, key_mid)
            Me.City = Cut(s, key_mid)
            Me.State = Cut(s, key_mid)
            Me.Zip = Cut(s, key_mid)
            Me.Phone = Cut(s, key_mid)

        End Sub
    End Class
    ''' <summary>
    ''' Account and customer details plus a nested MailAddr. In the XML, MailAddr may appear at any
    ''' position among the other fields. In the packed string it is always the twelfth and last
    ''' field.
    ''' </summary>
    Public Class AccountInfo__Detail
        Public MemFirstName As String
        Public MemLastName As String
        Public CustFirstName As String
        Public CustLastName As String
        Public CallBackPhone As String
        Public CallFromLoc As String
        Public DriversLic As String
        Public DLState As String
        Public MemNum As String
        Public AvailBenefits As String
        Public BenefitLimit As String
        Public MailAddr As MailAddr__Detail
        Const key_mid = "^qmK"
        Const key_end = "JN:?G"
        Public Sub Import_XML(ByRef mn As Xml.XmlNode)
            For Each m As Xml.XmlNode In mn.ChildNodes
                Select Case m.Name
                    Case "MemFirstName"
                        Me.MemFirstName = m.InnerText
                    Case "MemLastName"
                        Me.MemLastName = m.InnerText
                    Case "CustFirstName"
                        Me.CustFirstName = m.InnerText
                    Case "CustLastName"
                        Me.CustLastName = m.InnerText
                    Case "MailAddr"
                        ' MailAddr must already exist. It is created by the Digital_Job_Detail
                        ' import and unpack methods, not here.
                        Me.MailAddr.Import_XML(m)
                    Case "CallBackPhone"
                        Me.CallBackPhone = m.InnerText
                    Case "CallFromLoc"
                        Me.CallFromLoc = m.InnerText
                    Case "DriversLic"
                        Me.DriversLic = m.InnerText
                    Case "DLState"
                        Me.DLState = m.InnerText
                    Case "MemNum"
                        Me.MemNum = m.InnerText
                    Case "AvailBenefits"
                        Me.AvailBenefits = m.InnerText
                    Case "BenefitLimit"
                        Me.BenefitLimit = m.InnerText
                End Select
            Next

        End Sub
        Public Function Compile() As String
            ' MailAddr.Compile() is called without a check. An AccountInfo that was not set up by
            ' Digital_Job_Detail needs a MailAddr assigned before packing.
            Return ("" + Me.MemFirstName + key_mid + Me.MemLastName + key_mid + Me.CustFirstName + key_mid +
                    Me.CustLastName + key_mid + Me.CallBackPhone + key_mid + Me.CallFromLoc + key_mid + Me.DriversLic + key_mid +
                    Me.DLState + key_mid + Me.MemNum + key_mid + Me.AvailBenefits + key_mid + Me.BenefitLimit + key_mid +
                    Me.MailAddr.Compile() + key_mid + key_end)
        End Function
        Public Sub DeCompile(ByRef sBlock As String)
            Dim s As String
            s = Cut(sBlock, key_end)
            Me.MemFirstName = Cut(s, key_mid)
            Me.MemLastName = Cut(s, key_mid)
            Me.CustFirstName = Cut(s, key_mid)
            Me.CustLastName = Cut(s, key_mid)
            Me.CallBackPhone = Cut(s, key_mid)
            Me.CallFromLoc = Cut(s, key_mid)
            Me.DriversLic = Cut(s, key_mid)
            Me.DLState = Cut(s, key_mid)
            Me.MemNum = Cut(s, key_mid)
            Me.AvailBenefits = Cut(s, key_mid)
            Me.BenefitLimit = Cut(s, key_mid)
            ' The last field is the complete MailAddr block with its own markers.
            Me.MailAddr.DeCompile(Cut(s, key_mid))
        End Sub
    End Class
    ''' <summary>
    ''' Job details, nine text fields packed into one block with this class's own markers.
    ''' </summary>
    Public Class JobInfo__Detail
        Public RequiredAcknowledgeTime As String
        Public JobID As String
        Public TimeStamp As String
        Public MaxETA As String
        Public PrimaryTask As String
        Public SecondaryTasks As String
        Public JobDesc As String
        Public Priority As String
        Public HazMat As String
        Const key_mid = "34XT"
        Const key_end = "#O\#)"
        Public Sub Import_XML(ByRef mn As Xml.XmlNode)
            For Each m As Xml.XmlNode In mn.ChildNodes
                Select Case m.Name
                    Case "RequiredAcknowledgeTime"
                        Me.RequiredAcknowledgeTime = m.InnerText
                    Case "JobID"
                        Me.JobID = m.InnerText
                    Case "TimeStamp"
                        Me.TimeStamp = m.InnerText
                    Case "MaxETA"
                        Me.MaxETA = m.InnerText
                    Case "PrimaryTask"
                        Me.PrimaryTask = m.InnerText
                    Case "SecondaryTasks"
                        ' SecondaryTasks is stored as a single string. If the element holds
                        ' several child elements, InnerText runs their texts together with no
                        ' separator.
                        Me.SecondaryTasks = m.InnerText
                    Case "JobDesc"
                        Me.JobDesc = m.InnerText
                    Case "Priority"
                        Me.Priority = m.InnerText
                    Case "HazMat"
                        Me.HazMat = m.InnerText
                End Select
            Next

        End Sub
        Public Function Compile() As String
            ' A TimeStamp or ETA is kept as the raw XML text. No date or number parsing happens,
            ' so any format passes through unchanged.
            Return ("" + Me.RequiredAcknowledgeTime + key_mid + Me.JobID + key_mid + Me.TimeStamp + key_mid +
                    Me.MaxETA + key_mid + Me.PrimaryTask + key_mid + Me.SecondaryTasks + key_mid + Me.JobDesc +
                    key_mid + Me.Priority + key_mid + Me.HazMat + key_mid + key_end)
        End Function
        ''' <summary>
        ''' The nine cuts must follow Compile's order exactly. A new field has to be added to both
        ''' methods at the same position, and to Import_XML as well if it comes from the XML.
        ''' </summary>
        Public Sub DeCompile(ByRef sBlock As String)
            Dim s As String = Cut(sBlock, key_end)
            Me.RequiredAcknowledgeTime = Cut(s, key_mid)
            Me.JobID = Cut(s, key_mid)
            Me.TimeStamp = Cut(s, key_mid)
            Me.MaxETA = Cut(s, key_mid)
            Me.PrimaryTask = Cut(s, key_mid)
            Me.SecondaryTasks = Cut(s, key_mid)
            Me.JobDesc = Cut(s, key_mid)
            Me.Priority = Cut(s, key_mid)
            Me.HazMat = Cut(s, key_mid)

        End Sub
    End Class
    
End Namespace
