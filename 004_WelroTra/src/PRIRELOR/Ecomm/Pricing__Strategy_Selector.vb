' Picks the product and pricing item to quote for a vehicle part type. Select_Pricing_Strategy
' checks the request and prompts for any year, make or model left as "all". It then finds the best
' price group and takes the product list from the request, or sends a lookup and polls
' LookupStatus until the response handler has parsed the reply into Prods. The products are then
' narrowed by brand and vendor rules and the item's part key pattern, and a low, high or median
' priced product is chosen. Prods and LookupStatus are shared by the background send, the response
' handler and the selector.
Imports WelroTra.PRIRELOR.Loggingx
Imports WelroTra.PRIRELOR.Products

Namespace PRIRELOR.Ecomm
Public Class Pricing__Strategy_Selector
    Const FILE_TAG As String = "Pricing__Strategy_Selector"
    Private Selected_Price_group As Pricing__Match_Groups_v3
    Private CP As New AutoV2Price(New Dictionary(Of String, String), "", "", "")
    Private codedPrice As New Dictionary(Of String, String)
    Private FoundPartKey As String = String.Empty

    ''' <summary>
    ''' Sent as the page ID with each lookup so that replies meant for other instances are ignored.
    ''' </summary>
    Private My_ID As Long
    ''' <summary>
    ''' Filled by processLookup or taken from the request, then rebound to the filtered list before
    ''' a product is picked.
    ''' </summary>
    Private Prods As New List(Of ProductMain__Details)
    Public Sub New()
        My_ID = Misc.Get_Special_ID()
        ' Removing the handler before adding it keeps a second registration from running the
        ' handler twice per reply; RemoveHandler does nothing when no handler is attached.
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub
    Public Sub dispose()
        ' Detaches this instance from the shared response event; the handler also detaches itself
        ' after the first lookup reply.
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub
    Private Sub Connection__Response(ByVal r As WCF_Engine.Request_Details)
        ' Replies are broadcast to every subscriber, so only replies with this instance's ID from
        ' the two listed sections go on to processing.
        If r.Page_ID <> My_ID Then Exit Sub
        If Not {WCF_Engine.Sections.Active_Jobs, WCF_Engine.Sections.Location_Settings}.Contains(r.Section) Then Exit Sub
        Try
            Connection__Response__Action(r)
        Catch ex As Exception
            Logger.Record(ex, "Response(t)", FILE_TAG, True)
        End Try
    End Sub
    Private Sub Connection__Response__Action(ByVal r As WCF_Engine.Request_Details)
        Try
            Select Case r.header
                ' Header 61012 is the lookup sent by FillPartList. The products are parsed before
                ' LookupStatus is set, so the polling loop never reads a partly filled Prods. The
                ' subscription then ends after this first reply.
                Case 61012 : processLookup(r.Results) : LookupStatus = True : RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
            End Select
        Catch ex As Exception
            Logger.Record(ex, "Response", FILE_TAG, True)
        End Try
    End Sub
    Private Sub processLookup(ByVal results As String)
        ' An empty or blank reply leaves Prods as it was, and LookupStatus is still set by the
        ' caller.
        If String.IsNullOrWhiteSpace(results) Then Exit Sub
        While results.Contains("[/ha")
            Dim p As New ProductMain__Details
            p.DeCompile(results)
            Prods.Add(p)
        End While
    End Sub
    ''' <summary>
    ''' With only set, keeps preferred manufacturers and then drops excluded ones. Example:
    ''' preferred {A,B}, excluded {B}, makers A, B, C gives A; without only the same input gives A
    ''' and C.
    ''' </summary>
    Public Function ApplyBrandFilter(only As Boolean, perfered As List(Of String), exclusion As List(Of String), tempprods As List(Of ProductMain__Details)) As List(Of ProductMain__Details)
        Dim tempProds2 As New List(Of ProductMain__Details)
        If only = True Then
            tempprods = (From x In tempprods Where perfered.Contains(x.Manufacturer)).ToList
            tempProds2 = (From x In tempprods Where Not exclusion.Contains(x.Manufacturer)).ToList
        Else
            tempprods = tempprods
            tempProds2 = (From x In tempprods Where Not exclusion.Contains(x.Manufacturer)).ToList
        End If
        Return tempProds2
    End Function
    ''' <summary>
    ''' Same two steps as ApplyBrandFilter, applied to Vendor instead of Manufacturer.
    ''' </summary>
    Public Function ApplyVendorFilter(only As Boolean, perfered As List(Of String), exclusion As List(Of String), tempprods As List(Of ProductMain__Details)) As List(Of ProductMain__Details)
        Dim tempProds2 As New List(Of ProductMain__Details)
        If only = True Then
            tempprods = (From x In tempprods Where perfered.Contains(x.Vendor)).ToList
            tempProds2 = (From x In tempprods Where Not exclusion.Contains(x.Vendor)).ToList
        Else
            tempprods = tempprods
            tempProds2 = (From x In tempprods Where Not exclusion.Contains(x.Vendor)).ToList
        End If
        Return tempProds2
    End Function
    ''' <summary>
    ''' sType 0 matches on part number alone, 1 also needs the vendor in aList, and 2 needs the
    ''' manufacturer in aList. aList must be given for 1 and 2, and any other sType yields an empty
    ''' list. With wild set, VB Like rules apply, so "AB*" matches "AB123".
    ''' </summary>
    Public Function checkformatches(wild As Boolean, pattern As String, tempprods As List(Of ProductMain__Details), sType As Integer, Optional aList As List(Of String) = Nothing) As List(Of ProductMain__Details)
        Dim tempProds2 As New List(Of ProductMain__Details)
        Select Case sType
            Case 0
                If wild Then
                    tempProds2 = (From x In tempprods Where x.PartNum Like pattern).ToList
                Else
                    tempProds2 = (From x In tempprods Where x.PartNum = pattern).ToList
                End If
            Case 1
                If wild Then
                    tempProds2 = (From x In tempprods Where x.PartNum Like pattern And aList.Contains(x.Vendor)).ToList
                Else
                    tempProds2 = (From x In tempprods Where x.PartNum = pattern And aList.Contains(x.Vendor)).ToList
                End If
            Case 2
                If wild Then
                    tempProds2 = (From x In tempprods Where x.PartNum Like pattern And aList.Contains(x.Manufacturer)).ToList
                Else
                    tempProds2 = (From x In tempprods Where x.PartNum = pattern And aList.Contains(x.Manufacturer)).ToList
                End If
        End Select
        If tempProds2.Any Then
            Return tempProds2
        Else
            Return New List(Of ProductMain__Details)
        End If
    End Function
    Public Function Select_Pricing_Strategy(r As StrategyRequest) As StrategyResult
        Dim outgoing As New StrategyResult

        'container for selected pricing infomation

        'Return a null/default class if rrequirements are not met
        If r.Selected_Vehicle Is Nothing Then
            ' The three required selections are checked in order, and only the first missing one
            ' is reported.
            outgoing.isSuccess = False
            outgoing.isquotable = False
            outgoing.OpMessage = "Vehicle Not selected"
            outgoing.CstMessage = "Online quotes current unavailable. Please call us for accurate infomation."
            Return outgoing
        ElseIf r.Selected_Location Is Nothing Then
            outgoing.isSuccess = False
            outgoing.isquotable = False
            outgoing.OpMessage = "Location is not selected"
            outgoing.CstMessage = "Online quotes current unavailable. Please call us for accurate infomation."
            Return outgoing
        ElseIf r.Selected_PP Is Nothing Then
            outgoing.isSuccess = False
            outgoing.isquotable = False
            outgoing.OpMessage = "Pricing Profile is not selected"
            outgoing.CstMessage = "Online quotes current unavailable. Please call us for accurate infomation."
            Return outgoing
        End If

        'ADJUST vehicle infomation if needed. (ALLL year, makes or models)
        Dim SV As Pricing__Match_YMM_v3.YMMType = r.Selected_Vehicle

        Dim n As Integer
        Dim askUser As Boolean = False
        ' The vehicle's own names go to the string overload for whichever of make or model is
        ' not asked.
        Dim asked_Make As String = SV.Make_Name
        Dim asked_Model As String = SV.Model_Name

        ' Cancelling or entering a non-number returns text that fails the parse, so the prompt
        ' repeats until a whole number is typed; the default is the current year.
        If SV.Year_Range = "All Years" Then
            Dim tempBool As Boolean = False
            Do Until tempBool = True
                tempBool = Integer.TryParse(InputBox("Please enter the year of the vehicle to preview for ALL YEARS", "Year", Now.Year), n)
                If tempBool = True Then SV.Year_Range = n.ToString
            Loop
        End If
        ' A zero ID stands for all makes or models here. The typed name replaces the vehicle's own
        ' name and switches the lookup to the name-based overload.
        If SV.Make_ID = 0 Then
            askUser = True
            asked_Make = InputBox("Please enter the Make of the vehicle to preview for ALL MAKES", "Make", "Ford")
        End If
        If SV.Model_ID = 0 Then
            askUser = True
            asked_Model = InputBox("Please enter the Model of the vehicle to preview for ALL MODELS", "Model", "Expedition")
        End If
        'update vehicle infomation end

        'assign pricing (a,b,c,d groups
        Selected_Price_group = LORRILIA.Lookup.Best_Match(r.Selected_Vehicle.ReturnSampleYear, r.Selected_Vehicle.Make_ID, r.Selected_Vehicle.Model_ID, r.Selected_PP)
        'Exit if pricing is marked not quotable
        If Selected_Price_group Is Nothing = False Then
            ' A group marked not quotable ends the call as a success with nothing to quote. When
            ' no group is found, the call carries on and relies on the request's price item.
            If Selected_Price_group.Group.Quotable = False Then
                'Markings reflect NOT QUOTABLE
                outgoing.isSuccess = True
                outgoing.isquotable = False
                outgoing.OpMessage = "Pricing is marked NOT Quotable"
                outgoing.CstMessage = "Online quotes current unavailable. Please call us for accurate infomation."
                Return outgoing
            End If
        End If

        'Get back the active jobs table list
        If r.prods Is Nothing OrElse r.prods.Any = False Then

            ' The lookup runs on a worker task while this thread polls. FillPartList clears
            ' LookupStatus just before sending.
            If askUser = True Then
                Task.Run(Sub()
                             FillPartList(SelectYear(SV.Year_Range), asked_Make, asked_Model)
                         End Sub)
            Else
                Task.Run(Sub()
                             FillPartList(SelectYear(r.Selected_Vehicle.Year_Range), r.Selected_Vehicle.Make_ID, r.Selected_Vehicle.Model_ID)
                         End Sub)
            End If

            ' The loop waits 500 ms per pass and keeps the UI responsive with DoEvents. The 21st
            ' pass pushes i past 20, so it gives up after about 10.5 seconds.
            Dim i As Integer = 0
            While LookupStatus = False
                Threading.Thread.Sleep(500) : Application.DoEvents()
                i += 1
                If i > 20 Then
                    outgoing.isSuccess = False
                    outgoing.isquotable = False
                    outgoing.OpMessage = "Time out on Product Lookup"
                    outgoing.CstMessage = "Online quotes current unavailable. Please call us for accurate infomation."
                    Return outgoing
                End If
            End While
            ' Handing the fetched list back lets a caller reuse it on a later call without another
            ' lookup. Later filtering builds new lists and rebinds Prods, so this list stays
            ' unfiltered.
            r.prods = Prods
        Else
            Prods = r.prods
        End If

        If Prods Is Nothing OrElse Prods.Count = 0 Then
            outgoing.isSuccess = False
            outgoing.isquotable = False
            outgoing.OpMessage = "No Products Found"
            outgoing.CstMessage = "Online quotes current unavailable. Please call us for accurate infomation."
            Return outgoing
        End If
        'look for the equal part key pricing type (a,b,c,d...)
        Dim SPG As Pricing__Match_Items_v3.ItemType = r.Selected_Price_Item
        If Selected_Price_group Is Nothing = False Then
            ' A price item passed in the request wins; otherwise the first item in the group whose
            ' Keytype equals the requested type is used.
            If SPG Is Nothing = True Then SPG = Selected_Price_group.Match_Items_List.Where(Function(x) x.Keytype = r.Selected_type).FirstOrDefault
        End If

        If SPG Is Nothing = False Then
            ' When IsInRange(1, 2) holds for the item's Action, the result is a success that is
            ' not quotable and has no product, and no filtering or picking happens.
            If SPG.Action.IsInRange(1, 2) Then
                outgoing.Selected_Price_Item = SPG
                outgoing.isquotable = False
                outgoing.isSuccess = True
                outgoing.returnProd = Nothing
                Return outgoing
            End If
        End If

        Dim tempprod As New ProductMain__Details
        If Not SPG Is Nothing Then
            Dim tempprods As List(Of ProductMain__Details) = Prods
            Dim Wildcard As Boolean = False
            ' Without a part key or a price group, tempprods stays the full list and Prods is left
            ' as it was.
            If Not String.IsNullOrWhiteSpace(SPG.ID_Key) AndAlso Selected_Price_group IsNot Nothing Then
                Dim PatterString = SPG.ID_Key
                ' A "%" in the key becomes the "*" that VB Like understands, so "AB%" becomes
                ' "AB*". Other Like symbols such as "?" or "#" keep their Like meaning.
                If PatterString.Contains("%") Then
                    Wildcard = True
                    PatterString = PatterString.Replace("%", "*")
                End If

                Dim tempprods2 As New List(Of ProductMain__Details)
                tempprods2 = New List(Of ProductMain__Details)
                Dim onlyPB = Selected_Price_group.Group.Only_Quote_Perferred_Brands
                Dim onlyPV = Selected_Price_group.Group.Only_Quote_Perferred_Vendors
                Dim perferBrand = Selected_Price_group.Group.Perferred_Brand_List
                Dim perferVendor = Selected_Price_group.Group.Perferred_Vendor_List

                ' Brand rules run first, and the vendor rules then run on the brand-filtered
                ' result.
                tempprods2 = ApplyBrandFilter(onlyPB, perferBrand, Selected_Price_group.Group.Exclusion_Brand_List, Prods)
                tempprods2 = ApplyVendorFilter(onlyPV, perferVendor, Selected_Price_group.Group.Exclusion_Vendor_List, tempprods2)

                'reverse
                onlyPB = Not onlyPB
                onlyPV = Not onlyPV

                Select Case True
                    Case (onlyPB = False And onlyPV = False)
                        ' Both "only" rules are on here, so the set is already limited to
                        ' preferred makers and vendors. Unlike the other cases, no match leaves an
                        ' empty list.
                        tempprods = checkformatches(Wildcard, PatterString, tempprods2, 0)
                    Case (onlyPB = False And onlyPV = True)
                        tempprods = checkformatches(Wildcard, PatterString, tempprods2, 1, perferVendor)
                        ' When no preferred vendor part matches, the whole filtered list is used,
                        ' not a pattern-matched subset.
                        If tempprods.Any = False Then
                            tempprods = tempprods2
                        End If
                    Case (onlyPB = True And onlyPV = False)
                        tempprods = checkformatches(Wildcard, PatterString, tempprods2, 2, perferBrand)
                        If tempprods.Any = False Then
                            tempprods = tempprods2
                        End If
                    Case (onlyPB = True And onlyPV = True)
                        ' Vendor preference is tried first. Its result, or the fallback, then
                        ' feeds the brand match, so a part must pass both to survive where both
                        ' match.
                        tempprods = checkformatches(Wildcard, PatterString, tempprods2, 1, perferVendor)
                        If tempprods.Any = False Then
                            tempprods = tempprods2
                        End If
                        tempprods2 = tempprods
                        tempprods = checkformatches(Wildcard, PatterString, tempprods2, 2, perferBrand)
                        If tempprods.Any = False Then
                            tempprods = tempprods2
                        End If
                End Select
            End If
            Prods = tempprods 'Set the temp back into the original product list.
        End If


        'find the matching product for the priceing type
        Dim CM As Integer = 0
        ' With no price item, CM stays 0 and the median pick is used. A CogsMethod other than 0, 1
        ' or 2 leaves tempprod as a blank new product.
        If SPG Is Nothing = False Then CM = SPG.CogsMethod

        Application.DoEvents()
        Select Case CM
            Case 0
                ' Each pick reads the narrowed Prods and filters it by r.Selected_type, so a type
                ' with no products returns a blank product while the result is still marked
                ' quotable.
                tempprod = ReturnMedianPartKey(r.Selected_type)
            Case 1
                tempprod = ReturnHighPartKey(r.Selected_type)
            Case 2
                tempprod = ReturnLowPartKey(r.Selected_type)
        End Select
        outgoing.Selected_Price_Item = SPG
        outgoing.Selected_Price_Group = Selected_Price_group
        outgoing.isquotable = True
        outgoing.isSuccess = True
        outgoing.returnProd = tempprod
        Return outgoing
    End Function
    Private Function SelectYear(ByVal year_range As String) As Integer
        Dim outgoing As Integer
        ' A range such as "2005-2010" fails the full parse and falls back to its first four
        ' characters, giving 2005. Text with no leading year gives 0.
        If Integer.TryParse(year_range, outgoing) = False AndAlso Not Integer.TryParse(Mid(year_range, 1, 4), outgoing) Then
            outgoing = 0
        End If
        Return outgoing
    End Function

    Private Function ReturnLowPartKey(ByVal parttype As String) As ProductMain__Details
        Dim tP As New ProductMain__Details
        Try
            Dim tempprodlist As New List(Of ProductMain__Details)
            tempprodlist = (From x In Prods Where x.Type = parttype).ToList
            ' Descriptions containing "5-pack", in any letter case, are left out of the choice.
            ' The same filter is used in the high and median picks.
            tempprodlist = (From x In tempprodlist Where x.Description.IndexOf("5-pack", StringComparison.OrdinalIgnoreCase) < 0).ToList
            Select Case tempprodlist.Count
                Case 1
                    tP = tempprodlist.Item(0)
                Case Is > 1
                    ' The price text is converted with CDec for sorting. A value that cannot be
                    ' converted throws, and the exception is logged and a blank product returned.
                    tP = (From x In tempprodlist Order By CDec(x.price)).First
            End Select
        Catch ex As Exception
            Logger.Record(ex, "returnlowproduct", FILE_TAG, True)
        End Try
        Return tP
    End Function
    Private Function ReturnHighPartKey(ByVal parttype As String) As ProductMain__Details
        Dim tP As New ProductMain__Details
        Try
            Dim tempprodlist As New List(Of ProductMain__Details)
            tempprodlist = (From x In Prods Where x.Type = parttype).ToList
            tempprodlist = (From x In tempprodlist Where x.Description.IndexOf("5-pack", StringComparison.OrdinalIgnoreCase) < 0).ToList
            Select Case tempprodlist.Count
                Case 1
                    tP = tempprodlist.Item(0)
                Case Is > 1
                    tP = (From x In tempprodlist Order By CDec(x.price) Descending).First
            End Select
        Catch ex As Exception
            Logger.Record(ex, "returnhighproduct", FILE_TAG, True)
        End Try
        Return tP
    End Function
    Private Function ReturnMedianPartKey(ByVal parttype As String) As ProductMain__Details
        Dim tP As New ProductMain__Details
        Try
            Dim tempprodlist As New List(Of ProductMain__Details)
            tempprodlist = (From x In Prods Where x.Type = parttype).ToList
            tempprodlist = (From x In tempprodlist Where x.Description.IndexOf("5-pack", StringComparison.OrdinalIgnoreCase) < 0).ToList
            Select Case tempprodlist.Count
                Case 1
                    tP = tempprodlist.Item(0)
                Case 2
                    ' With two products, the dearer one is taken, matching the tie rule used for
                    ' larger even counts.
                    If CDec(tempprodlist(0).price) > CDec(tempprodlist(1).price) Then
                        tP = tempprodlist(0)
                    Else
                        tP = tempprodlist(1)
                    End If
                Case Is > 2
                    Dim templist = (From x In tempprodlist Order By CDec(x.price)).ToList
                    'Median is defined as the middle of a data set.

                    Dim centerIndex = tempprodlist.Count \ 2
                    ' Example with prices 10, 20, 30, 40: centerIndex is 2, so 20 and 30 are
                    ' compared. Since templist is sorted ascending, 30 is taken. With five items,
                    ' centerIndex 2 is the exact middle.
                    If tempprodlist.Count Mod 2 = 0 Then
                        'when the count is even there is two numbers in the center. 
                        'Were going to pick the higher price of the two tie numbers.
                        If CDec(templist(centerIndex - 1).price) > CDec(templist(centerIndex).price) Then
                            tP = templist(centerIndex - 1)
                        Else
                            tP = templist(centerIndex)
                        End If
                    Else
                        'When there count is odd its easy there is a clear center
                        tP = templist(centerIndex)
                    End If
            End Select
        Catch ex As Exception
            Logger.Record(ex, "returnmedianproduct", FILE_TAG, True)
        End Try
        Return tP
    End Function


    Private LookupStatus As Boolean = False
    ''' <summary>
    ''' The IDs are widened to lists of make names and models. These are sent comma-joined with the
    ''' year as a 61012 lookup, and the reply comes back through Connection__Response.
    ''' </summary>
    Private Sub FillPartList(ByVal year As Integer, ByVal make_ID As Integer, ByVal model_ID As Integer)
        Dim MakeList As MM.Mgr.MakeParse = MM.Mgr.get_Broad_Make_List(make_ID)
        Dim ModelList As MM.Mgr.ModelParse = MM.Mgr.get_Broad_Model_List(make_ID, model_ID)
        LookupStatus = False
        WCF_Engine.SendData(61012, WCF_Engine.Sections.Active_Jobs, 0, My_ID, {year.ToString, String.Join(",", MakeList.Make_Names), String.Join(",", ModelList.FinalList)}, Nothing, Nothing)
    End Sub
    Private Sub FillPartList(ByVal year As Integer, ByVal make_ID As String, ByVal model_ID As String)
        Dim MakeList As MM.Mgr.MakeParse = MM.Mgr.get_Broad_Make_List(make_ID)
        ' The make is resolved by name first, and its Make_ID then drives the model list, so the
        ' typed model is looked up under the typed make.
        Dim ModelList As MM.Mgr.ModelParse = MM.Mgr.get_Broad_Model_List(MakeList.Make_ID, model_ID)
        LookupStatus = False
        WCF_Engine.SendData(61012, WCF_Engine.Sections.Active_Jobs, 0, My_ID, {year.ToString, String.Join(",", MakeList.Make_Names), String.Join(",", ModelList.FinalList)}, Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' isSuccess with isquotable unset means the request was handled but must not be quoted online.
    ''' OpMessage is meant for staff, and CstMessage is the text shown to the customer.
    ''' </summary>
    Public Class StrategyResult
        Public isSuccess As Boolean = False
        Public isquotable As Boolean = False
        Public OpMessage As String = String.Empty
        Public CstMessage As String = String.Empty

        Public returnProd As New ProductMain__Details
        Public Selected_Price_Group As Pricing__Match_Groups_v3
        Public Selected_Price_Item As Pricing__Match_Items_v3.ItemType
    End Class
    ''' <summary>
    ''' Vehicle, location and pricing profile must all be set, or the selector returns at once.
    ''' prods and Selected_Price_Item may be left empty.
    ''' </summary>
    Public Class StrategyRequest
        Public prods As List(Of ProductMain__Details) 'Optional list of products passed in free of charge
        Public Selected_Vehicle As Pricing__Match_YMM_v3.YMMType
        Public Selected_Location As Location.Location__Detail
        Public Selected_PP As LORRILIA.Pricing_Profile__Detail
        Public Selected_type As String = String.Empty
        Public Selected_Price_Item As Pricing__Match_Items_v3.ItemType 'only needed when you already have the paterntype you want to use.
    End Class
End Class
End Namespace
