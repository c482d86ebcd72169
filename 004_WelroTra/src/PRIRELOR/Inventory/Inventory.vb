Namespace PRIRELOR.Inventory
#Region "Inventory"

    Public Class Inv_Item__Detail
        ''' <summary>
        ''' Written after every field, so a field value that contains this text would split into two
        ''' fields when read back.
        ''' </summary>
        Private Const key_mid As String = "g{`~"
        Private Const key_end As String = "kw{so"
        Public AutoNum As Long
        Public Group_ID As Long

        Public Part_Title As String
        Public Cost_of_Good As Decimal
        Public SKU As String
        Public Supplier As String
        Public Notes As String
        Public Invoice_Alias As String
        ''' <summary>
        ''' Stored as decimal components "r*g*b", e.g. "255*0*0"; get_Color and get_Color_WIN read
        ''' it in that order.
        ''' </summary>
        Public Part_Color As String
        Public Part_Type As String
        Public Part_Location As String
        Public Deleted_By As String
        Public Retail_Price As Decimal
        ' tracking options
        Public Update_ID As Long
        ''' <summary>
        ''' Group IDs, each followed by "*", e.g. "3*7*"; update_Tracking_Groups turns them into
        ''' Tracking_Group_Titles.
        ''' </summary>
        Public Tracking_Groups As String
        ' Function to obtain Tracking Group Titles, and not exscessively read this address method we should put them in a string tag
        Public Tracking_Group_Titles As String
        Public SKUs As String

        Public Quote_Status As Integer
        Public Order_Rule As Integer

        Public Quote_Adjustment As Decimal
        Public Invoice_Description As String

        ''' <summary>
        ''' Written through get_SDT and read back through set_SDT.
        ''' </summary>
        Public GMT_Changed As Date

        Public Function Compile() As String

            Return "" & AutoNum & key_mid _
                      & Group_ID & key_mid _
                      & Part_Title & key_mid _
                      & Cost_of_Good & key_mid _
                      & Deleted_By & key_mid _
                      & Retail_Price & key_mid _
                      & Update_ID & key_mid _
                      & SKU & key_mid _
                      & Supplier & key_mid _
                      & Notes & key_mid _
                      & Invoice_Alias & key_mid _
                      & Part_Color & key_mid _
                      & Part_Type & key_mid _
                      & Tracking_Groups & key_mid _
                      & SKUs & key_mid _
                      & Quote_Status & key_mid _
                      & Order_Rule & key_mid _
                      & Quote_Adjustment & key_mid _
                      & Invoice_Description & key_mid _
                      & get_SDT(GMT_Changed) & key_mid _
                      & key_end

        End Function
        ''' <summary>
        ''' Fields must be read in Compile's order. The Long, Decimal and leading String fields are
        ''' assigned straight from the cut text by implicit conversion, while Quote_Status,
        ''' Order_Rule and Quote_Adjustment go through sInt and sDecimal.
        ''' </summary>
        Public Sub DeCompile(ByRef sBlock As String)

            ' sBlock is passed ByRef on into Cut, so any change Cut makes to it reaches this
            ' method's caller.
            Dim sCut As String = Cut(sBlock, key_end)

            AutoNum = Cut(sCut, key_mid)
            Group_ID = Cut(sCut, key_mid)
            Part_Title = Cut(sCut, key_mid)
            Cost_of_Good = Cut(sCut, key_mid)
            Deleted_By = Cut(sCut, key_mid)
            Retail_Price = Cut(sCut, key_mid)
            Update_ID = Cut(sCut, key_mid)
            SKU = Cut(sCut, key_mid)
            Supplier = Cut(sCut, key_mid)
            Notes = Cut(sCut, key_mid)
            Invoice_Alias = Cut(sCut, key_mid)
            Part_Color = Cut(sCut, key_mid)
            Part_Type = Cut(sCut, key_mid)
            Tracking_Groups = Cut(sCut, key_mid)
            SKUs = Cut(sCut, key_mid)

            Quote_Status = sInt(Cut(sCut, key_mid))
            Order_Rule = sInt(Cut(sCut, key_mid))
            Quote_Adjustment = sDecimal(Cut(sCut, key_mid))
            Invoice_Description = Cut(sCut, key_mid)

            GMT_Changed = set_SDT(Cut(sCut, key_mid))

        End Sub

        ''' <summary>
        ''' Maps the IDs in Tracking_Groups to titles from lst, joined by commas. For example,
        ''' "3*7*" with lst holding 3 = "Front" and 7 = "Rear" gives "Front,Rear".
        ''' </summary>
        Public Sub update_Tracking_Groups(ByRef lst As List(Of Part_Group__Detail))

            Dim cListing As String = Tracking_Groups
            Dim tTitles As String = ""
            Dim itm_id As Integer


            Do Until String.IsNullOrEmpty(cListing)
                itm_id = sInt(Cut(cListing, "*"))

                ' A zero ID adds no title.
                If itm_id = 0 Then Continue Do

                For Each g In lst

                    If g.ID = itm_id Then

                        If String.IsNullOrEmpty(tTitles) Then
                            tTitles &= g.Title
                        Else
                            tTitles &= "," & g.Title
                        End If

                        ' Continue Do leaves the For Each at the first match, so each listed ID
                        ' adds at most one title. An ID listed twice adds its title twice, and an
                        ' ID missing from lst adds nothing.
                        Continue Do
                    End If

                Next


            Loop

            ' Stays empty when Tracking_Groups is empty or no ID matched.
            Tracking_Group_Titles = tTitles

        End Sub

        ''' <summary>
        ''' An empty Part_Color gives opaque grey (120,120,120); otherwise the three parts are read
        ''' as red, green and blue, always at full alpha.
        ''' </summary>
        Public Function get_Color() As Color


            If String.IsNullOrEmpty(Part_Color) Then Return Color.FromArgb(255, 120, 120, 120)
            Dim cCut As String = Part_Color
            Dim r As Byte = _sByte(Cut(cCut, "*"))
            Dim g As Byte = _sByte(Cut(cCut, "*"))
            Dim b As Byte = _sByte(Cut(cCut, "*"))

            Return Color.FromArgb(255, r, g, b)

        End Function

        ''' <summary>
        ''' Packs the same colour into one Integer with red in the low byte and blue in bits 16 to
        ''' 23, falling back to the same grey.
        ''' </summary>
        Public Function get_Color_WIN() As Integer


            Dim r As Integer
            Dim g As Integer
            Dim b As Integer

            If Not String.IsNullOrEmpty(Part_Color) Then
                Dim cCut As String = Part_Color
                r = _sByte(Cut(cCut, "*"))
                g = _sByte(Cut(cCut, "*"))
                b = _sByte(Cut(cCut, "*"))

            Else
                r = 120
                g = 120
                b = 120
            End If

            ' For example, "255*0*0" gives 255, "0*0*255" gives 16711680, and the grey default
            ' gives 7895160.
            Return (b << 16) Or (g << 8) Or r

        End Function

    End Class


    ''' <summary>
    ''' Order line for a quantity of a used part, identified by its AutoNum. It uses "*" between
    ''' fields and "!" at the end, and only Compile is provided.
    ''' </summary>
    Public Class Order_Item__Detail
        Public Qty As Decimal
        Public Used_Part_AutoNum As Decimal
        Public Status As Integer
        Private Const key_mid As String = "*"
        Private Const key_end As String = "!"

        Public Sub New()

        End Sub

        ''' <summary>
        ''' Copies the quantity and the AutoNum (a Long, kept here in a Decimal) from the used part;
        ''' Status starts at 0.
        ''' </summary>
        Public Sub New(ByVal x As Used_Stock_Item)
            Qty = x.Qty
            Used_Part_AutoNum = x.AutoNum
            Status = 0
        End Sub

        Public Function Compile() As String


            ' Unlike the other records, no separator comes before key_end: Qty 2, AutoNum 15 and
            ' Status 0 give "2*15*0!".
            Return "" & Qty & key_mid _
                      & Used_Part_AutoNum & key_mid _
                      & Status & key_end
        End Function

    End Class

    ''' <summary>
    ''' Part group with the services it targets and how far invoice lines may be changed.
    ''' Targeted_Services is not serialized and is rebuilt from Specific_Tasks.
    ''' </summary>
    Public Class Part_Group__Detail
        Public Title As String
        Public ID As Integer
        ' ## "ReOrder Rules" ##
        Public Specific_Tasks As String
        Public Digital_Invoice_Change_Restriction As Content_Lock_Types
        Public Must_Pull_From_List As Boolean
        ''' <summary>
        ''' Free text; when empty, getReOrder_Amount shows "Always ReOrder".
        ''' </summary>
        Public ReOrder_Amount As String
        Public Targeted_Services As New List(Of Services.Service__Detail)

        Private Const key_mid As String = "_m?o"
        Private Const key_end As String = "C!/LF"

        Public Enum Content_Lock_Types
            Nothing_Locked = 0
            Everything = 1
            Prices = 2
            Titles_Description_Supplier = 3
        End Enum

        ''' <summary>
        ''' Must_Pull_From_List and Targeted_Services are not written.
        ''' Digital_Invoice_Change_Restriction is read back through sInt.
        ''' </summary>
        Public Function Compile() As String

            Return "" & Title & key_mid _
                      & ID & key_mid _
                      & Specific_Tasks & key_mid _
                      & Digital_Invoice_Change_Restriction & key_mid _
                      & ReOrder_Amount & key_mid _
                      & key_end
        End Function

        Public Sub DeCompile(ByRef sBlock As String)

            Dim sCut As String = Cut(sBlock, key_end)

            Title = Cut(sCut, key_mid)
            ID = Cut(sCut, key_mid)
            Specific_Tasks = Cut(sCut, key_mid)
            Digital_Invoice_Change_Restriction = sInt(Cut(sCut, key_mid))
            ReOrder_Amount = Cut(sCut, key_mid)

            DeCompile__Specific_Tasks()
        End Sub


        ''' <summary>
        ''' Looks up each "*"-separated UID through Services.Mgr.get_Service. A UID that returns
        ''' Nothing is dropped, so Targeted_Services can be shorter than the stored list.
        ''' </summary>
        Private Sub DeCompile__Specific_Tasks()
            Dim ref_lst As String = Specific_Tasks
            Dim lst As Services.Service__Detail
            Targeted_Services.Clear()
            While Not String.IsNullOrEmpty(ref_lst)
                lst = Services.Mgr.get_Service(sGuid(Cut(ref_lst, "*")))
                If Not IsNothing(lst) Then Targeted_Services.Add(lst)

            End While
        End Sub

#Region "Listing Functions"

        ''' <summary>
        ''' An empty Specific_Tasks shows "All Services". Otherwise the short titles are joined:
        ''' services A and B give "A,B,", trimmed to "A,B". If no UID resolved, the result is an
        ''' empty string, not "All Services".
        ''' </summary>
        Friend Function getSpecific_Tasks() As String

            If Not String.IsNullOrEmpty(Specific_Tasks) Then
                Dim ret As String = ""
                For Each sv In Targeted_Services
                    ret &= sv.Short_Title & ","
                Next
                If Not String.IsNullOrEmpty(ret) Then ret = ret.Substring(0, ret.Length - 1).Trim
                Return ret
            Else
                Return "All Services"
            End If
        End Function

        ''' <summary>
        ''' Replaces the list and rewrites Specific_Tasks to match it, so the next Compile stores
        ''' the new set. An empty array leaves Specific_Tasks empty, which reads as all services.
        ''' </summary>
        Friend Sub update_Targeted_Services(ByVal services() As Services.Service__Detail)

            Targeted_Services.Clear()
            Targeted_Services.AddRange(services)

            Specific_Tasks = ""

            For Each srv In Targeted_Services

                Specific_Tasks &= srv.UID.ToString & "*"

            Next

        End Sub
        Friend Function getReOrder_Amount() As String
            If String.IsNullOrEmpty(ReOrder_Amount) Then
                Return "Always ReOrder"
            Else
                Return ReOrder_Amount
            End If
        End Function


        ''' <summary>
        ''' A value outside the four named cases falls through to the enum's own ToString text.
        ''' </summary>
        Friend Function getDigital_Invoice_Change_Restriction() As String

            Select Case Digital_Invoice_Change_Restriction
                Case Content_Lock_Types.Everything : Return "All Restricted"
                Case Content_Lock_Types.Nothing_Locked : Return "Nothing Restricted"
                Case Content_Lock_Types.Prices : Return "Prices Restricted"
                Case Content_Lock_Types.Titles_Description_Supplier : Return "Titles, Description & Supplier Restricted"
            End Select

            Return Digital_Invoice_Change_Restriction.ToString

        End Function


#End Region ' Listing Functions

    End Class


    Public Class Supplier__Detail

        Public AutoNum As Long

        Public Title As String
        Public Contact As String
        Public Email As String
        Public Notes As String
        Public Website As String
        Public Billing_Instructions As String
        Public GMT_Updated As Date

        Private Const key_mid As String = ")J_W"
        Private Const key_end As String = "dVH(0"

        Public Function Compile() As String
            Return "" & AutoNum & key_mid _
                    & Title & key_mid _
                    & Contact & key_mid _
                    & Email & key_mid _
                    & Notes & key_mid _
                    & Billing_Instructions & key_mid _
                    & get_SDT(GMT_Updated) & key_mid _
                    & Website & key_mid _
                    & key_end
        End Function


        Public Sub DeCompile(ByRef sBlock As String)

            Dim sCut As String = Cut(sBlock, key_end)

            AutoNum = sLong(Cut(sCut, key_mid))
            Title = Cut(sCut, key_mid)
            Contact = Cut(sCut, key_mid)
            Email = Cut(sCut, key_mid)
            Notes = Cut(sCut, key_mid)
            Billing_Instructions = Cut(sCut, key_mid)
            GMT_Updated = set_SDT(Cut(sCut, key_mid))
            Website = Cut(sCut, key_mid)

        End Sub

    End Class

    ''' <summary>
    ''' One stock movement. Target_Vehicle is the vehicle acted on, and Transfered_Vehicle only
    ''' appears in the message for Transfered.
    ''' </summary>
    Public Class Tracking_Entry__Detail
        Public AutoNum As Long
        Public GMT_Stamp As Date
        Public Pricing_Group_ID As Long
        Public Part_Title As String
        Public User_Performed As String
        Public Action As Part_Tracking_Actions
        Public Qty As Integer
        ''' <summary>
        ''' Written with ToString and read back through sGuid.
        ''' </summary>
        Public Digital_UID As Guid
        Public Target_Vehicle As Long
        Public Transfered_Vehicle As Long

        Private Const key_mid As String = ":E9I"
        Private Const key_end As String = "7iQ`_"

        Public Function Compile() As String

            Return "" & AutoNum & key_mid _
                    & get_SDT(GMT_Stamp) & key_mid _
                    & Pricing_Group_ID & key_mid _
                    & Part_Title & key_mid _
                    & User_Performed & key_mid _
                    & Action & key_mid _
                    & Qty & key_mid _
                    & Digital_UID.ToString & key_mid _
                    & Target_Vehicle & key_mid _
                    & Transfered_Vehicle & key_mid _
                    & key_end
        End Function

        Public Sub DeCompile(ByRef sBlock As String)
            Dim sCut = Cut(sBlock, key_end)

            AutoNum = sLong(Cut(sCut, key_mid))
            GMT_Stamp = set_SDT(Cut(sCut, key_mid))
            Pricing_Group_ID = sLong(Cut(sCut, key_mid))
            Part_Title = Cut(sCut, key_mid)
            User_Performed = Cut(sCut, key_mid)
            Action = sInt(Cut(sCut, key_mid))
            Qty = sInt(Cut(sCut, key_mid))
            Digital_UID = sGuid(Cut(sCut, key_mid))
            Target_Vehicle = sLong(Cut(sCut, key_mid))
            Transfered_Vehicle = sLong(Cut(sCut, key_mid))
        End Sub

        ''' <summary>
        ''' Builds a sentence from the performer's name (through Personnel.Mgr) and the vehicle
        ''' names. For example, Removed_From_Stock with Qty 3 reads "&lt;name&gt; Removed 3 from
        ''' &lt;vehicle&gt;". Any other action returns its enum name.
        ''' </summary>
        Friend Function getMessage() As String

            Select Case Action
                Case Part_Tracking_Actions.Stock_Set : Return PRIRELOR.Personnel.Mgr.Get_Per__Name(User_Performed) & " Set the stock to " & Qty.ToString & " on " & Vehicles.get_Vehicle_Name(Target_Vehicle)
                Case Part_Tracking_Actions.Added_To_Stock : Return PRIRELOR.Personnel.Mgr.Get_Per__Name(User_Performed) & " Added " & Qty.ToString & " to " & Vehicles.get_Vehicle_Name(Target_Vehicle)
                Case Part_Tracking_Actions.Removed_From_Stock : Return PRIRELOR.Personnel.Mgr.Get_Per__Name(User_Performed) & " Removed " & Qty.ToString & " from " & Vehicles.get_Vehicle_Name(Target_Vehicle)
                Case Part_Tracking_Actions.Transfered : Return PRIRELOR.Personnel.Mgr.Get_Per__Name(User_Performed) & " Transfered " & Qty.ToString & " from " & Vehicles.get_Vehicle_Name(Target_Vehicle) & " to " & Vehicles.get_Vehicle_Name(Transfered_Vehicle)
                Case Part_Tracking_Actions.ReStocked : Return PRIRELOR.Personnel.Mgr.Get_Per__Name(User_Performed) & " ReStocked " & Qty.ToString & " to " & Vehicles.get_Vehicle_Name(Target_Vehicle)
                Case Part_Tracking_Actions.Stock_Invoiced : Return PRIRELOR.Personnel.Mgr.Get_Per__Name(User_Performed) & " Invoiced " & Qty.ToString & " from " & Vehicles.get_Vehicle_Name(Target_Vehicle)
                Case Else : Return Action.ToString
            End Select

        End Function


        ''' <summary>
        ''' Short label for the action; any action not listed returns its enum name.
        ''' </summary>
        Friend Function get_Action() As String
            Select Case Action
                Case Part_Tracking_Actions.Added_To_Stock : Return "Added"
                Case Part_Tracking_Actions.Removed_From_Stock : Return "Removed"
                Case Part_Tracking_Actions.ReStocked : Return "ReStocked"
                Case Part_Tracking_Actions.Stock_Invoiced : Return "Invioced"
                Case Part_Tracking_Actions.Stock_Set : Return "Set"
                Case Part_Tracking_Actions.Transfered : Return "Transfered"
            End Select
            Return Action.ToString
        End Function

    End Class

    ''' <summary>
    ''' Title is written before ID and read back in that order, with ID going through sInt.
    ''' </summary>
    Public Class Tracking_Group__Detail

        Public ID As Integer
        Public Title As String

        Private Const key_mid As String = "*2^x"
        Private Const key_end As String = "_3l9"

        Public Function Compile() As String

            Return "" & Title & key_mid _
                      & ID & key_mid _
                      & key_end

        End Function

        Public Sub DeCompile(ByRef sBlock As String)

            Dim sCut As String = Cut(sBlock, key_end)


            Title = Cut(sCut, key_mid)
            ID = sInt(Cut(sCut, key_mid))

        End Sub

    End Class
    ''' <summary>
    ''' Part used from a vehicle's stock. PO, Owner_Title and Tracking_Part_Group are not
    ''' serialized.
    ''' </summary>
    Public Class Used_Stock_Item

        Private Const key_mid As String = "h{ra"
        Private Const key_end As String = "f}cgh"

        Public AutoNum As Long
        Public Vehicle_ID As Long
        ''' <summary>The vehicle whose stock the part was used from (Vehicle_ID).</summary>
        Public ReadOnly Property Owner_ID As Long
            Get
                Return Vehicle_ID
            End Get
        End Property

        Public Part_Title As String
        Public Qty As Decimal
        Public SKU As String
        Private _Mfg As String
        Public Property Mfg As String
            Get
                ' This fallback is only for display: Compile writes _Mfg, so an empty supplier
                ' stays empty when saved.
                If String.IsNullOrEmpty(_Mfg) Then Return "No Supplier Assigned"
                Return _Mfg
            End Get
            Set(ByVal value As String)
                _Mfg = value
            End Set
        End Property
        Public PO As String
        Public Owner_Title As String
        Public GMT_Stamp As Date
        Public isCompleted As Boolean
        Public Tracking_Part_Group As String
        Public Function Compile() As String
            Return "" & AutoNum & key_mid _
                    & Vehicle_ID & key_mid _
                    & Part_Title & key_mid _
                    & Qty & key_mid _
                    & SKU & key_mid _
                    & _Mfg & key_mid _
                    & get_SDT(GMT_Stamp) & key_mid _
                    & isCompleted & key_mid _
                    & key_end

        End Function
        Public Sub DeCompile(ByRef sBlock As String)

            Dim sCut As String = Cut(sBlock, key_end)

            AutoNum = Cut(sCut, key_mid)
            Vehicle_ID = Cut(sCut, key_mid)
            Part_Title = Cut(sCut, key_mid)
            ' Appending "" turns a Nothing result into an empty string before sDecimal.
            Qty = sDecimal(Cut(sCut, key_mid) & "")
            SKU = Cut(sCut, key_mid)
            _Mfg = Cut(sCut, key_mid)
            GMT_Stamp = set_SDT(Cut(sCut, key_mid))
            ' isCompleted is written as Boolean text and read back through sBool.
            isCompleted = sBool(Cut(sCut, key_mid))

        End Sub
    End Class
    ''' <summary>
    ''' Parts_Ordered and Qty_Expected are the stored form of the order. The three lists are working
    ''' state and are not written by Compile.
    ''' </summary>
    Public Class Stock_Order

        Private Const key_mid As String = "ppp^"
        Private Const key_end As String = "ulf}c"

        Public AutoNum As Long
        Public Parts_Ordered As String
        Public Order_PO As String
        Public GMT_Stamp As Date
        Public Owner_ID As Long
        Public Supplier As String
        ''' <summary>The manufacturer / supplier the order goes to (Supplier).</summary>
        Public ReadOnly Property Mfg As String
            Get
                Return Supplier
            End Get
        End Property
        Public Qty_Expected As Integer
        Public Fulfilled As Boolean
        Public Used_Parts__Order_List As New List(Of Used_Stock_Item)
        Public Parts_Ordered_List As New List(Of Stock_Item)
        Public Parts_Autos As New List(Of Long)
        Public Function Fulfilled_toString() As String
            Select Case Fulfilled
                Case False : Return "No"
                Case Else : Return "Yes"
            End Select
        End Function

        ''' <summary>
        ''' Merges lines by Part_Title: ordering 2 and then 3 of the same title gives one Stock_Item
        ''' of 5 and adds 5 to Qty_Expected. anum is kept once in Parts_Autos. Because Qty_Expected
        ''' is an Integer, each running sum is rounded to a whole number.
        ''' </summary>
        Public Sub Add_Item(ByVal title As String, ByVal qty As Decimal, ByVal anum As Long)
            If Not Parts_Autos.Contains(anum) Then Parts_Autos.Add(anum)
            For Each l As Stock_Item In Parts_Ordered_List
                If l.Part_Title = title Then
                    l.Stock_Count += qty
                    Qty_Expected += qty
                    Exit Sub
                End If
            Next
            Dim x As New Stock_Item
            x.Part_Title = title
            x.Stock_Count = qty
            Qty_Expected += qty
            Parts_Ordered_List.Add(x)
        End Sub

        Public Function Compile() As String

            Return "" & AutoNum & key_mid _
                    & Parts_Ordered & key_mid _
                    & Order_PO & key_mid _
                    & get_SDT(GMT_Stamp) & key_mid _
                    & Owner_ID & key_mid _
                    & Supplier & key_mid _
                    & Qty_Expected & key_mid _
                    & Fulfilled & key_mid _
                    & key_end

        End Function
        Public Sub DeCompile(ByRef sBlock As String)
            Dim sCut = Cut(sBlock, key_end)

            AutoNum = Cut(sCut, key_mid)
            Parts_Ordered = Cut(sCut, key_mid)
            Order_PO = Cut(sCut, key_mid)
            GMT_Stamp = set_SDT(Cut(sCut, key_mid))
            Owner_ID = Cut(sCut, key_mid)
            Supplier = Cut(sCut, key_mid)
            Qty_Expected = Cut(sCut, key_mid)
            ' Qty_Expected and Fulfilled are converted from the text implicitly; Fulfilled
            ' round-trips as Boolean text.
            Fulfilled = Cut(sCut, key_mid)
        End Sub

        ''' <summary>
        ''' Rebuilds Parts_Ordered from Used_Parts__Order_List as AutoNums, each followed by "*",
        ''' e.g. "12*15*". Call it before Compile so the stored string matches the list.
        ''' </summary>
        Friend Sub setup_Parts_Ordered()

            Parts_Ordered = ""

            For Each uSt In Used_Parts__Order_List

                Parts_Ordered &= uSt.AutoNum.ToString & "*"

            Next

        End Sub

        ''' <summary>
        ''' Resets the total and sums Qty from Used_Parts__Order_List only, which discards amounts
        ''' added by Add_Item. Each step is rounded: 1.5 gives 2, and then adding 2 gives 4.
        ''' </summary>
        Friend Sub setup_Qty_Expected()

            Qty_Expected = 0

            For Each uSt In Used_Parts__Order_List

                Qty_Expected += uSt.Qty

            Next

        End Sub
    End Class
    ''' <summary>
    ''' Only Part_Title and Stock_Count are serialized; Part_Location is not.
    ''' </summary>
    Public Class Stock_Item
        Public Part_Title As String
        Public Stock_Count As Decimal
        Public Part_Location As String
        Private Const key_mid As String = "jxqx"
        Private Const key_end As String = "e|eki"
        Public Function Compile() As String
            Return "" & Part_Title & key_mid _
                      & Stock_Count & key_mid _
                      & key_end
        End Function
        Public Sub DeCompile(ByRef sBlock As String)

            Dim sCut As String = Cut(sBlock, key_end)

            Part_Title = Cut(sCut, key_mid)
            Stock_Count = sDecimal(Cut(sCut, key_mid))

        End Sub

    End Class

#End Region ' Inventory

End Namespace
