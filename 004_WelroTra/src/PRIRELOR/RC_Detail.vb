Imports System.Data.SqlClient
Imports WelroTra.PRIRELOR.RC_Detail

Namespace PRIRELOR

    Public Class RC_Detail
        Public Co_Name As String
        Public Name As String
        Public ID As String
        Public Callback As String
        Public Date_of As String
        Public Arrival_Time As String
        Public ETA As String
        Public Call_Reason As String
        Public Claim_Limit As String
        Public Address As String
        Public Address__Cross As String
        Public Address__City_State_Zip As String
        Public Lat_Lon As String
        Public DRIVER_WITH_VEHICLE As String
        Public Comments As String
        Public Service_Type As String
        Public Equipment As String
        Public Year As String
        Public Make As String
        Public Model As String
        Public Color As String
        Public TYPE_CLASS As String
        Public Vin As String
        Public License_Plate As String
        Public Fuel_Type As String
        Public EMAIL_TEMPLATE As String
        Public CCAS_DISPATCH_INFORMATION As String
        Public SERVICE_PROVIDER_INFORMATION As String
        Public Urgency As String
        Private _PO As String
        Public Service_Provider_Comments As String
        Public CUSTOMER_INFORMATION As String
        Public WHAT_IS_THE_PROBLEM As String
        Public Coverage As String
        Public Disablement_Location As String
        Public TOW_DESTINATION As String
        Public Location_Type As String
        Public POI As String
        Public Phone_Number As String
        Public DISCLAIMER As String
        Public Reason_for_Disablement As String
        Public Night_Drop_Off As String
        Public Location_Name As String
        Public SERVICE_AND_EQUIPMENT_DETAILS As String
        Public VEHICLE_INFORMATION As String
        Public State_of_Issuance As String
        Public Additional_Info As String
        Public PO_Indexed As String
        Public Email_Arrived As String
        Public Loc_ID As Single
        Public Loc_Name As String
        Public Account_Name As String
        Public AutoNum As Long
        Public CST_Stamp As Date

        ''' <summary>
        ''' Setting PO through this property also recomputes PO_Indexed. Assigning _PO directly
        ''' leaves PO_Indexed unchanged.
        ''' </summary>
        Property PO As String
            Get
                Return _PO
            End Get
            Set(ByVal value As String)
                _PO = value
                ' Appending "" turns Nothing into an empty string before ToUpper is called. For
                ' example, " ab 12 " becomes "AB12" and Nothing becomes "".
                PO_Indexed = (value & "").ToUpper.Replace(" ", "").Trim
            End Set
        End Property

        ''' <summary>
        ''' Gives a short code for four known service types. Any other value is returned unchanged.
        ''' </summary>
        Public ReadOnly Property Task As String
            Get
                ' The comparison ignores case because the value is upper-cased first. For example,
                ' "Jump Start" gives "JS". Appending "" keeps a Nothing Service_Type from failing
                ' at ToUpper.
                Select Case (Service_Type & "").ToUpper
                    Case "DOOR UNLOCK" : Return "CDU"
                    Case "JUMP START" : Return "JS"
                    Case "FUEL DELIVERY" : Return "Gas"
                    Case "FLAT TIRE" : Return "Tire"
                    Case Else
                        ' Unmatched types come back with their original casing, and may be
                        ' Nothing.
                        Return Service_Type
                End Select
            End Get
        End Property

        Sub New()
        End Sub

#Region "Compile Decompile"
        ''' <summary>
        ''' Field separator and record terminator for the record string. A field value that contains
        ''' either one would shift every field after it when the string is read back.
        ''' </summary>
        Private Const midkey As String = "QnIM"
        Private Const endkey As String = "Nz4w&"

        Function Compile() As String
            Return "" _
                & Co_Name & midkey _
                & Name & midkey _
                & ID & midkey _
                & Callback & midkey _
                & Date_of & midkey _
                & Arrival_Time & midkey _
                & ETA & midkey _
                & Call_Reason & midkey _
                & Claim_Limit & midkey _
                & Address & midkey _
                & Address__Cross & midkey _
                & Address__City_State_Zip & midkey _
                & Lat_Lon & midkey _
                & DRIVER_WITH_VEHICLE & midkey _
                & Comments & midkey _
                & Service_Type & midkey _
                & Equipment & midkey _
                & Year & midkey _
                & Make & midkey _
                & Model & midkey _
                & Color & midkey _
                & TYPE_CLASS & midkey _
                & Vin & midkey _
                & License_Plate & midkey _
                & Fuel_Type & midkey _
                & EMAIL_TEMPLATE & midkey _
                & CCAS_DISPATCH_INFORMATION & midkey _
                & SERVICE_PROVIDER_INFORMATION & midkey _
                & Urgency & midkey _
                & _PO & midkey _
                & Service_Provider_Comments & midkey _
                & CUSTOMER_INFORMATION & midkey _
                & WHAT_IS_THE_PROBLEM & midkey _
                & Coverage & midkey _
                & Disablement_Location & midkey _
                & TOW_DESTINATION & midkey _
                & Location_Type & midkey _
                & POI & midkey _
                & Phone_Number & midkey _
                & DISCLAIMER & midkey _
                & Reason_for_Disablement & midkey _
                & Night_Drop_Off & midkey _
                & Location_Name & midkey _
                & SERVICE_AND_EQUIPMENT_DETAILS & midkey _
                & VEHICLE_INFORMATION & midkey _
                & State_of_Issuance & midkey _
                & Additional_Info & midkey _
                & PO_Indexed & midkey _
                & Email_Arrived & midkey _
                & Loc_ID & midkey _
                & Loc_Name & midkey _
                & Account_Name & midkey _
                & AutoNum & midkey _
                & endkey
        End Function

        ''' <summary>
        ''' Reads a different layout from the one Compile writes: AutoNum, Name, Address,
        ''' Service_Type, Account_Name, PO, Email_Arrived. All other fields keep their current
        ''' values.
        ''' </summary>
        Sub Decompile__Sample(ByRef sBatch As String)
            ' Takes one record, up to endkey, off sBatch. The fields are then taken from that
            ' record in order.
            Dim sBlock As String = Cut(sBatch, endkey)
            AutoNum = sLong(Cut(sBlock, midkey))
            Name = Cut(sBlock, midkey) 'and for when we show a list of selections..
            Address = Cut(sBlock, midkey) 'and for when we show a list of selections..
            Service_Type = Cut(sBlock, midkey) 'and for when we show a list of selections..

            Account_Name = Cut(sBlock, midkey)
            ' Assigns through the PO property, so PO_Indexed is rebuilt from the incoming value
            ' instead of being read from the string.
            PO = Cut(sBlock, midkey)
            Email_Arrived = Cut(sBlock, midkey)
        End Sub

        ''' <summary>
        ''' Reads the fields in the same order Compile writes them, from the record that ends at
        ''' endkey.
        ''' </summary>
        Sub DeCompile(ByRef sBlock As String)
            Dim sBatch As String = Cut(sBlock, endkey)
            Co_Name = Cut(sBatch, midkey)
            Name = Cut(sBatch, midkey)
            ID = Cut(sBatch, midkey)
            Callback = Cut(sBatch, midkey)
            Date_of = Cut(sBatch, midkey)
            Arrival_Time = Cut(sBatch, midkey)
            ETA = Cut(sBatch, midkey)
            Call_Reason = Cut(sBatch, midkey)
            Claim_Limit = Cut(sBatch, midkey)
            Address = Cut(sBatch, midkey)
            Address__Cross = Cut(sBatch, midkey)
            Address__City_State_Zip = Cut(sBatch, midkey)
            Lat_Lon = Cut(sBatch, midkey)
            DRIVER_WITH_VEHICLE = Cut(sBatch, midkey)
            Comments = Cut(sBatch, midkey)
            Service_Type = Cut(sBatch, midkey)
            Equipment = Cut(sBatch, midkey)
            Year = Cut(sBatch, midkey)
            Make = Cut(sBatch, midkey)
            Model = Cut(sBatch, midkey)
            Color = Cut(sBatch, midkey)
            TYPE_CLASS = Cut(sBatch, midkey)
            Vin = Cut(sBatch, midkey)
            License_Plate = Cut(sBatch, midkey)
            Fuel_Type = Cut(sBatch, midkey)
            EMAIL_TEMPLATE = Cut(sBatch, midkey)
            CCAS_DISPATCH_INFORMATION = Cut(sBatch, midkey)
            SERVICE_PROVIDER_INFORMATION = Cut(sBatch, midkey)
            Urgency = Cut(sBatch, midkey)
            ' Sets the backing field directly. PO_Indexed is therefore taken from its own stored
            ' slot further on, not recomputed.
            _PO = Cut(sBatch, midkey)
            Service_Provider_Comments = Cut(sBatch, midkey)
            CUSTOMER_INFORMATION = Cut(sBatch, midkey)
            WHAT_IS_THE_PROBLEM = Cut(sBatch, midkey)
            Coverage = Cut(sBatch, midkey)
            Disablement_Location = Cut(sBatch, midkey)
            TOW_DESTINATION = Cut(sBatch, midkey)
            Location_Type = Cut(sBatch, midkey)
            POI = Cut(sBatch, midkey)
            Phone_Number = Cut(sBatch, midkey)
            DISCLAIMER = Cut(sBatch, midkey)
            Reason_for_Disablement = Cut(sBatch, midkey)
            Night_Drop_Off = Cut(sBatch, midkey)
            Location_Name = Cut(sBatch, midkey)
            SERVICE_AND_EQUIPMENT_DETAILS = Cut(sBatch, midkey)
            VEHICLE_INFORMATION = Cut(sBatch, midkey)
            State_of_Issuance = Cut(sBatch, midkey)
            Additional_Info = Cut(sBatch, midkey)
            ' PO_Indexed comes from the record as it was stored, so it matches PO only if it did
            ' so when Compile ran.
            PO_Indexed = Cut(sBatch, midkey)
            Email_Arrived = Cut(sBatch, midkey)
            ' Loc_ID was written by Compile as the text form of a Single. sSingle converts that
            ' text back to a number.
            Loc_ID = sSingle(Cut(sBatch, midkey))
            Loc_Name = Cut(sBatch, midkey)
            Account_Name = Cut(sBatch, midkey)
            ' AutoNum is the last field before the terminator, in the same position Compile gives
            ' it.
            AutoNum = sLong(Cut(sBatch, midkey))
        End Sub
#End Region


    End Class

End Namespace
