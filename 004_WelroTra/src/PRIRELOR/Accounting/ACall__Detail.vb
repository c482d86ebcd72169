Namespace PRIRELOR.Accounting
Public Class ACall__Detail
    Public Source As String
    Public Call_UID As Guid
    Public Target_Table As Integer, Call_Tracking_ID As Long
    Public CustomerName As String
    Public InvoiceNum, Index As Long
    Public Date_Dispatched, Date_PayPeriod, GMT_Completed As Date
    ''' <summary>
    ''' Converts GMT_Completed to the local time of the location found for Loc_ID, or to this
    ''' machine's local time when no location is found. The value is computed on the first read and
    ''' cached, so changing GMT_Completed or Loc_ID afterwards does not change what this returns.
    ''' </summary>
    Public ReadOnly Property DT_Completed As Date
        Get
            If Not DT_Completed_Set Then
                Dim L As WelroTra.PRIRELOR.Location.Location__Detail = WelroTra.PRIRELOR.Location.Locations.Get_Location(Loc_ID)
                If IsNothing(L) Then
                    DT_Completed_V = GMT_Completed.ToLocalTime
                Else
                    DT_Completed_V = L.Get_Local_Time(GMT_Completed)
                End If

                ' Marks the cache as filled. From here on the stored value is returned even if the
                ' source fields change.
                DT_Completed_Set = True
            End If

            Return DT_Completed_V
        End Get
    End Property
    ''' <summary>
    ''' Cache flag and cached value for DT_Completed. Both are private, so only the first read of
    ''' DT_Completed sets them.
    ''' </summary>
    Private DT_Completed_Set As Boolean = False
    Private DT_Completed_V As Date
    Public Task As String
    ''' <summary>
    ''' The four payment fields are added together by the Payment property, which is_Balanced and
    ''' get_Pay_percentage compare against.
    ''' </summary>
    Public Quoted, Payment_Cash, Payment_CC, Payment_Check, Payment_Account As Decimal
    Public Account As String
    Public TC As Byte
    Public Pay As Decimal,
        Pay_Proposed As Decimal,
        OOA As Decimal,
        HolHaz As Decimal,
        HolHaz_Paid As Decimal,
        OOA_Paid As Decimal,
        HolHaz_Paid__Proposed As Decimal,
        OOA_Paid__Proposed As Decimal,
        Parts_Paid__Proposed As Decimal,
        Labor_Paid__Proposed As Decimal,
        BasePay__Proposed As Decimal,
        Tax As Decimal,
        MA_ID As Long,
        Tax_Area As String,
        Parts As Decimal,
        Parts__Non_Tax As Decimal,
        Parts_Paid As Decimal,
        Labor As Decimal,
        Labor__Non_Tax As Decimal,
        Charged_Surcharge As Decimal,
        Charged_Surcharge__Non_Tax As Decimal,
        Labor_Paid As Decimal,
        Status As Integer,
        TechID As String,
        Notes As String,
        ExtraInfo As String,
        CancelReason As String,
        Process_Flag As Byte,
        Processed_By As String,
        BasePay As Decimal,
        TaxUsed As Byte,
        Location As String,
        Loc_ID As Long,
        Tech_Mileage As Decimal,
        Pay_Adj_Type As String,
        Pay_Adj_Amount As Decimal,
        Additional_Pay As Decimal,
        Acc_Mem As String,
        Acc_PO As String
    ''' <summary>
    ''' EI is only read by get_CCL4, which returns an empty string while EI is Nothing.
    ''' Attached_Forms starts as "*" so that Has_DI can search for a delimited code. Each LB_ object
    ''' holds one invoiced and paid pair of the labor breakdown.
    ''' </summary>
    Public EI As EI.Invoice_Builder = Nothing,
        Task_ID As String,
        Auth_Adj_old As Decimal,
        Auth_Adj As String,
        Cost_of_Goods As Decimal,
        Sub_Area As String,
        Digital_Invoice__URL As String,
        Attached_Forms As String = "*",
        Labor_Breakdown_Items As String,
        LB_Service_Labor As New Labor_Breakdown__Detail,
        LB_OOA As New Labor_Breakdown__Detail,
        LB_HolHaz As New Labor_Breakdown__Detail,
        LB_LS_Group_1 As New Labor_Breakdown__Detail,
        LB_LS_Group_2 As New Labor_Breakdown__Detail,
        LB_LS_Group_3 As New Labor_Breakdown__Detail,
        LB_LS_Group_4 As New Labor_Breakdown__Detail,
        LB_LS_Group_5 As New Labor_Breakdown__Detail,
        LB_LS_Group_6 As New Labor_Breakdown__Detail,
        LB_LS_Group_7 As New Labor_Breakdown__Detail,
        LB_LS_Group_8 As New Labor_Breakdown__Detail,
        LB_LS_Group_9 As New Labor_Breakdown__Detail,
        LB_LS_Group_10 As New Labor_Breakdown__Detail
    Public Changed As Boolean
    Public TechName As String
    Private Const Key_Mid As String = "hg95ks"
    Private Const Key_Znd As String = "juAfj4"
    ''' <summary>
    ''' Reduces sService with Services.Mgr.Short and tests whether Task contains the result. When
    ''' the reduced name is "Jump", a Task containing "JS" also counts as a match. The test is a
    ''' case-sensitive substring match, so the reduced name can also match inside a longer word.
    ''' </summary>
    Public Function Task_Contains_Service(sService As String) As Boolean
        Dim Reduced_String As String = Services.Mgr.Short(sService)
        If Reduced_String = "Jump" Then
            If (Task.Contains(Reduced_String) Or Task.Contains("JS")) Then
                Return True
            Else
                Return False
            End If
        Else
            Return Task.Contains(Reduced_String)
        End If
    End Function
    Public Function Tax_Area__to_String() As String
        ' Passes Tax_Area to Peek with "|" as the separator.
        Return Peek(Tax_Area, "|")
    End Function
    Public ReadOnly Property Surcharge_Total As Decimal
        Get
            Return Charged_Surcharge + Charged_Surcharge__Non_Tax
        End Get
    End Property
    Public ReadOnly Property Labor_Total As Decimal
        Get
            Return Labor + Labor__Non_Tax
        End Get
    End Property
    Public Function get_Auth_List() As List(Of Auth_Adjustment_Item__Detail)
        Dim AI_Ls As New List(Of Auth_Adjustment_Item__Detail)
        If Not String.IsNullOrEmpty(Auth_Adj) Then
            Dim Remaining As String = Auth_Adj
            Do Until String.IsNullOrEmpty(Remaining)
                Dim Ai As New Auth_Adjustment_Item__Detail
                Ai.Decompile(Remaining)
                AI_Ls.Add(Ai)
            Loop
        End If
        Return AI_Ls
    End Function
    Public ReadOnly Property Parts_Total As Decimal
        Get
            Return Parts + Parts__Non_Tax
        End Get
    End Property
    Public Function get_CCL4() As String
        If IsNothing(EI) Then Return ""
        Return EI.Amt_Credit__Last4
    End Function
    Public Function get_Pay_Adj() As String
        ' When the amount is nonzero, returns the amount in the current culture's currency format,
        ' followed by ": " and the type if a type is set. For example, 25 and "Bonus" give
        ' "$25.00: Bonus" under US settings. When the amount is zero, only Pay_Adj_Type is
        ' returned.
        Return IIf(Pay_Adj_Amount <> 0, (Pay_Adj_Amount.ToString("c") & IIf(String.IsNullOrEmpty(Pay_Adj_Type), "", ": " & Pay_Adj_Type)).Trim, Pay_Adj_Type)
    End Function
    ''' <summary>
    ''' True when the four payments add up exactly to Invoiced. For example, Labor 100 + Parts 50 +
    ''' Tax 12 = 162 invoiced, and Cash 62 + CC 100 = 162 paid, which returns True.
    ''' </summary>
    Public Function is_Balanced() As Boolean
        If Payment = Invoiced Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Same balance test as is_Balanced, but it also requires that technician Pay is above zero.
    ''' </summary>
    Public Function is_Perfection() As Boolean
        If Payment = Invoiced AndAlso Pay > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function Has_DI() As Boolean
        Return Attached_Forms.Contains("*1*")
    End Function
    ''' <summary>
    ''' Maps flag codes 0 to 3 to labels. Any other code is returned as its number in text, so a
    ''' flag of 7 reads "7".
    ''' </summary>
    Public ReadOnly Property Process_Flag__to_String() As String
        Get
            Select Case Process_Flag
                Case 0 : Return "Unconfirmed"
                Case 1 : Return "Pending"
                Case 2 : Return "Confirmed"
                Case 3 : Return "Unreported"
                Case Else : Return Process_Flag
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Technician Pay as a fraction of the total payments. For example, Pay 40 against a Payment of
    ''' 160 gives 0.25. Returns 0 when either value is zero, which also avoids a division by zero.
    ''' </summary>
    Public Function get_Pay_percentage() As Decimal
        If Payment = 0 Then Return 0
        If Pay = 0 Then Return 0
        Return Pay / Payment
    End Function
    ''' <summary>
    ''' Labor_Paid divided by Labor_Total, which includes non-taxed labor. For example, 60 paid on
    ''' 150 of labor gives 0.4. Returns 0 when either value is zero.
    ''' </summary>
    Public Function get_Labor_Pay_Percentage() As Decimal
        If Labor_Paid = 0 Then Return 0
        If Labor_Total = 0 Then Return 0

        Return Labor_Paid / Labor_Total
    End Function
    Public ReadOnly Property Payment As Decimal
        Get
            Return Payment_Account + Payment_Cash + Payment_CC + Payment_Check
        End Get
    End Property
    ''' <summary>
    ''' Everything billed on the call: taxed and non-taxed labor, parts and surcharge, plus Tax.
    ''' Quoted and Cost_of_Goods are not included.
    ''' </summary>
    Public ReadOnly Property Invoiced As Decimal
        Get
            Return Labor + Labor__Non_Tax + Charged_Surcharge + Tax + Parts + Parts__Non_Tax + Charged_Surcharge__Non_Tax
        End Get
    End Property
    ''' <summary>
    ''' Labor plus the margin on parts. For example, Labor_Total 100 and Parts_Total 80 with
    ''' Cost_of_Goods 50 gives 130. Used as the base for Labor_Parts_CoG adjustments.
    ''' </summary>
    Public ReadOnly Property Labor_plus_Parts_mins_CoG As Decimal
        Get
            Return Labor_Total + (Parts_Total - Cost_of_Goods)
        End Get
    End Property
    ''' <summary>
    ''' Writes the shorter record layout. Each field is followed by Key_Mid, and Key_Znd comes after
    ''' the last Key_Mid. Dates and numbers use VB's default string conversion, which follows the
    ''' current culture. The surcharge, non-tax, tax area, labor breakdown, MA_ID, Task_ID and
    ''' GMT_Completed fields are not written.
    ''' </summary>
    Public Function Compile() As String
        Compile =
            "" &
            CustomerName & Key_Mid &
            InvoiceNum & Key_Mid &
            Index & Key_Mid &
            Date_Dispatched & Key_Mid &
            Date_PayPeriod & Key_Mid &
            Task & Key_Mid &
            Quoted & Key_Mid &
            Payment_Cash & Key_Mid &
            Payment_CC & Key_Mid &
            Payment_Check & Key_Mid &
            Payment_Account & Key_Mid &
            Account & Key_Mid &
            TC & Key_Mid &
            Pay & Key_Mid &
            OOA & Key_Mid &
            HolHaz & Key_Mid &
            HolHaz_Paid & Key_Mid &
            OOA_Paid & Key_Mid &
            Tax & Key_Mid &
            Parts & Key_Mid &
            Parts_Paid & Key_Mid &
            Labor & Key_Mid &
            Labor_Paid & Key_Mid &
            Status & Key_Mid &
            TechID & Key_Mid &
            Notes & Key_Mid &
            ExtraInfo & Key_Mid &
            CancelReason & Key_Mid &
            Process_Flag & Key_Mid &
            Processed_By & Key_Mid &
            BasePay & Key_Mid &
            TaxUsed & Key_Mid &
            Location & Key_Mid &
            Tech_Mileage.ToString & Key_Mid &
            Pay_Adj_Type & Key_Mid &
            Pay_Adj_Amount & Key_Mid &
            Additional_Pay & Key_Mid &
            Acc_Mem & Key_Mid &
            Acc_PO & Key_Mid &
            Cost_of_Goods & Key_Mid &
            Call_Tracking_ID & Key_Mid &
            Auth_Adj & Key_Mid &
            Sub_Area & Key_Mid &
            Call_UID.ToString & Key_Mid &
            Loc_ID.ToString & Key_Mid &
            Target_Table.ToString & Key_Mid &
            Attached_Forms & Key_Mid &
        Key_Znd
    End Function
    ''' <summary>
    ''' Reads a record written by Compile. sBlock is passed ByRef to Cut together with Key_Znd, so
    ''' the caller can call this repeatedly on one string holding many records. The fields must be
    ''' read in exactly the order Compile writes them, or every later field shifts.
    ''' </summary>
    Public Sub DeCompile(ByRef sBlock As String)
        Dim In_Work As String = Cut(sBlock, Key_Znd)
        Me.Source = In_Work

        Me.CustomerName = Cut(In_Work, Key_Mid)
        Me.InvoiceNum = sDecimal(Cut(In_Work, Key_Mid))
        Me.Index = sLong(Cut(In_Work, Key_Mid))
        ' The dates are assigned from the raw text by implicit conversion, so they must parse
        ' under the current culture, as Compile wrote them.
        Me.Date_Dispatched = Cut(In_Work, Key_Mid)
        Me.Date_PayPeriod = Cut(In_Work, Key_Mid)
        Me.Task = Cut(In_Work, Key_Mid)
        Me.Quoted = sDecimal(Cut(In_Work, Key_Mid))
        Me.Payment_Cash = sDecimal(Cut(In_Work, Key_Mid))
        Me.Payment_CC = sDecimal(Cut(In_Work, Key_Mid))
        Me.Payment_Check = sDecimal(Cut(In_Work, Key_Mid))
        Me.Payment_Account = sDecimal(Cut(In_Work, Key_Mid))
        Me.Account = Cut(In_Work, Key_Mid)
        ' The value is parsed as Decimal and converted implicitly to Byte. Process_Flag and
        ' TaxUsed are read the same way.
        Me.TC = (sDecimal(Cut(In_Work, Key_Mid)))
        Me.Pay = sDecimal(Cut(In_Work, Key_Mid))
        Me.OOA = sDecimal(Cut(In_Work, Key_Mid))
        Me.HolHaz = sDecimal(Cut(In_Work, Key_Mid))
        Me.HolHaz_Paid = sDecimal(Cut(In_Work, Key_Mid))
        Me.OOA_Paid = sDecimal(Cut(In_Work, Key_Mid))
        ' The format keeps at most two decimals before the text is converted back into the Decimal
        ' field. For example, 7.129 is stored as 7.13.
        Me.Tax = sDecimal(Cut(In_Work, Key_Mid)).ToString("#####0.##")
        Me.Parts = sDecimal(Cut(In_Work, Key_Mid))
        Me.Parts_Paid = sDecimal(Cut(In_Work, Key_Mid))
        Me.Labor = sDecimal(Cut(In_Work, Key_Mid))
        Me.Labor_Paid = sDecimal(Cut(In_Work, Key_Mid))
        Me.Status = (Cut(In_Work, Key_Mid))
        Me.TechID = Cut(In_Work, Key_Mid)
        Me.Notes = Cut(In_Work, Key_Mid)
        Me.ExtraInfo = Cut(In_Work, Key_Mid)
        Me.CancelReason = Cut(In_Work, Key_Mid)
        Me.Process_Flag = (sDecimal(Cut(In_Work, Key_Mid)))
        Me.Processed_By = Cut(In_Work, Key_Mid)
        Me.BasePay = sDecimal(Cut(In_Work, Key_Mid))
        Me.TaxUsed = (sDecimal(Cut(In_Work, Key_Mid)))
        Me.Location = Cut(In_Work, Key_Mid)
        Me.Tech_Mileage = sDecimal(Cut(In_Work, Key_Mid))
        Me.Pay_Adj_Type = Cut(In_Work, Key_Mid)
        Me.Pay_Adj_Amount = sDecimal(Cut(In_Work, Key_Mid))
        Me.Additional_Pay = sDecimal(Cut(In_Work, Key_Mid))
        Me.Acc_Mem = Cut(In_Work, Key_Mid)
        Me.Acc_PO = Cut(In_Work, Key_Mid)
        Me.Cost_of_Goods = sDecimal(Cut(In_Work, Key_Mid))
        Me.Call_Tracking_ID = sLong(Cut(In_Work, Key_Mid))
        Me.Auth_Adj = Cut(In_Work, Key_Mid)
        Me.Sub_Area = Cut(In_Work, Key_Mid)
        Me.Call_UID = sGuid(Cut(In_Work, Key_Mid))
        Me.Loc_ID = sLong(Cut(In_Work, Key_Mid))
        Me.Target_Table = sInt(Cut(In_Work, Key_Mid))
        Me.Attached_Forms = Cut(In_Work, Key_Mid)
        ' Makes Attached_Forms always start with "*". For example, "1*" becomes "*1*", so Has_DI
        ' also finds a code in the first position. An empty value becomes "*".
        If String.IsNullOrEmpty(Me.Attached_Forms) Then
            Me.Attached_Forms = "*"
        Else
            If Not Me.Attached_Forms(0) = "*" Then Me.Attached_Forms = "*" & Me.Attached_Forms
        End If
    End Sub
    Public Function Compile_v2() As String
        Dim Compiled As String =
            "" &
            CustomerName & Key_Mid &
            InvoiceNum & Key_Mid &
            Index & Key_Mid &
            Date_TS.get_SDT(Date_Dispatched) & Key_Mid &
            Date_TS.get_SDT(Date_PayPeriod) & Key_Mid &
            Task & Key_Mid &
            Quoted & Key_Mid &
            Payment_Cash & Key_Mid &
            Payment_CC & Key_Mid &
            Payment_Check & Key_Mid &
            Payment_Account & Key_Mid &
            Account & Key_Mid &
            TC & Key_Mid &
            Pay & Key_Mid &
            OOA & Key_Mid &
            HolHaz & Key_Mid &
            HolHaz_Paid & Key_Mid &
            OOA_Paid & Key_Mid &
            Tax & Key_Mid &
            Parts & Key_Mid &
            Parts_Paid & Key_Mid &
            Labor & Key_Mid &
            Labor_Paid & Key_Mid &
            Status & Key_Mid &
            TechID & Key_Mid &
            Notes & Key_Mid &
            ExtraInfo & Key_Mid &
            CancelReason & Key_Mid &
            Process_Flag & Key_Mid &
            Processed_By & Key_Mid &
            BasePay & Key_Mid &
            TaxUsed & Key_Mid &
            Location & Key_Mid &
            Tech_Mileage.ToString & Key_Mid &
            Pay_Adj_Type & Key_Mid &
            Pay_Adj_Amount & Key_Mid &
            Additional_Pay & Key_Mid &
            Acc_Mem & Key_Mid &
            Acc_PO & Key_Mid &
            Cost_of_Goods & Key_Mid &
            Call_Tracking_ID & Key_Mid &
            Auth_Adj & Key_Mid &
            Sub_Area & Key_Mid &
            Call_UID.ToString & Key_Mid &
            Loc_ID.ToString & Key_Mid &
            Target_Table.ToString & Key_Mid &
            Attached_Forms & Key_Mid &
            Charged_Surcharge.ToString & Key_Mid &
            Parts__Non_Tax.ToString & Key_Mid &
            Labor__Non_Tax.ToString & Key_Mid &
            Tax_Area & Key_Mid &
            Charged_Surcharge__Non_Tax & Key_Mid
        ' Rebuilds Labor_Breakdown_Items from the LB_ objects. Compiled does not include it, so
        ' the return line below is the first to read the rebuilt value.
        Labor_Breakdown_Items__Compile()
        ' The labor breakdown string uses "*" and "!" as separators inside one Key_Mid field.
        ' MA_ID, Task_ID and the completion time come after it, and the record ends with Key_Mid
        ' and then Key_Znd.
        Return Compiled & Labor_Breakdown_Items & Key_Mid & MA_ID.ToString & Key_Mid & Task_ID & Key_Mid & Date_TS.get_SDT(GMT_Completed) & Key_Mid & Key_Znd
    End Function

    ''' <summary>
    ''' Reads a record written by Compile_v2, taking one Key_Znd-terminated record off the front of
    ''' sBlock. Passing update_source as False leaves Source as it was. The field order must stay in
    ''' step with Compile_v2.
    ''' </summary>
    Public Sub DeCompile_v2(ByRef sBlock As String, Optional update_source As Boolean = True)
        Dim In_Work As String = Cut(sBlock, Key_Znd)
        If update_source Then Me.Source = In_Work

        Me.CustomerName = Cut(In_Work, Key_Mid)
        Me.InvoiceNum = sDecimal(Cut(In_Work, Key_Mid))
        Me.Index = sLong(Cut(In_Work, Key_Mid))
        Me.Date_Dispatched = Date_TS.set_SDT(Cut(In_Work, Key_Mid))
        Me.Date_PayPeriod = Date_TS.set_SDT(Cut(In_Work, Key_Mid))
        Me.Task = Cut(In_Work, Key_Mid)
        Me.Quoted = sDecimal(Cut(In_Work, Key_Mid))
        Me.Payment_Cash = sDecimal(Cut(In_Work, Key_Mid))
        Me.Payment_CC = sDecimal(Cut(In_Work, Key_Mid))
        Me.Payment_Check = sDecimal(Cut(In_Work, Key_Mid))
        Me.Payment_Account = sDecimal(Cut(In_Work, Key_Mid))
        Me.Account = Cut(In_Work, Key_Mid)
        Me.TC = (sByte_(Cut(In_Work, Key_Mid)))
        Me.Pay = sDecimal(Cut(In_Work, Key_Mid))
        Me.OOA = sDecimal(Cut(In_Work, Key_Mid))
        Me.HolHaz = sDecimal(Cut(In_Work, Key_Mid))
        Me.HolHaz_Paid = sDecimal(Cut(In_Work, Key_Mid))
        Me.OOA_Paid = sDecimal(Cut(In_Work, Key_Mid))
        Me.Tax = sDecimal(Cut(In_Work, Key_Mid)).ToString("#####0.##")
        Me.Parts = sDecimal(Cut(In_Work, Key_Mid))
        Me.Parts_Paid = sDecimal(Cut(In_Work, Key_Mid))
        Me.Labor = sDecimal(Cut(In_Work, Key_Mid))
        Me.Labor_Paid = sDecimal(Cut(In_Work, Key_Mid))
        Me.Status = (sInt(Cut(In_Work, Key_Mid)))
        Me.TechID = Cut(In_Work, Key_Mid)
        Me.Notes = Cut(In_Work, Key_Mid)
        Me.ExtraInfo = Cut(In_Work, Key_Mid)
        Me.CancelReason = Cut(In_Work, Key_Mid)
        Me.Process_Flag = (sByte_(Cut(In_Work, Key_Mid)))
        Me.Processed_By = Cut(In_Work, Key_Mid)
        Me.BasePay = sDecimal(Cut(In_Work, Key_Mid))
        Me.TaxUsed = (sDecimal(Cut(In_Work, Key_Mid)))
        Me.Location = Cut(In_Work, Key_Mid)
        Me.Tech_Mileage = sDecimal(Cut(In_Work, Key_Mid))
        Me.Pay_Adj_Type = Cut(In_Work, Key_Mid)
        Me.Pay_Adj_Amount = sDecimal(Cut(In_Work, Key_Mid))
        Me.Additional_Pay = sDecimal(Cut(In_Work, Key_Mid))
        Me.Acc_Mem = Cut(In_Work, Key_Mid)
        Me.Acc_PO = Cut(In_Work, Key_Mid)
        Me.Cost_of_Goods = sDecimal(Cut(In_Work, Key_Mid))
        Me.Call_Tracking_ID = sLong(Cut(In_Work, Key_Mid))
        Me.Auth_Adj = Cut(In_Work, Key_Mid)
        Me.Sub_Area = Cut(In_Work, Key_Mid)
        Me.Call_UID = sGuid(Cut(In_Work, Key_Mid))
        Me.Loc_ID = sLong(Cut(In_Work, Key_Mid))
        Me.Target_Table = sInt(Cut(In_Work, Key_Mid))
        Me.Attached_Forms = Cut(In_Work, Key_Mid)
        Me.Charged_Surcharge = sDecimal(Cut(In_Work, Key_Mid))
        Me.Parts__Non_Tax = sDecimal(Cut(In_Work, Key_Mid))
        Me.Labor__Non_Tax = sDecimal(Cut(In_Work, Key_Mid))
        Me.Tax_Area = Cut(In_Work, Key_Mid)
        Me.Charged_Surcharge__Non_Tax = sDecimal(Cut(In_Work, Key_Mid))
        Me.Labor_Breakdown_Items = Cut(In_Work, Key_Mid)
        ' Turns the packed breakdown string just read into the LB_ objects. It must run after
        ' Labor_Breakdown_Items has been assigned.
        Labor_Breakdown_Items__Decompile()
        ' A Pay_Adj_Type stored as "0" becomes empty, so get_Pay_Adj shows only the amount.
        If Me.Pay_Adj_Type = "0" Then Me.Pay_Adj_Type = ""

        Me.MA_ID = sLong(Cut(In_Work, Key_Mid))
        Me.Task_ID = Cut(In_Work, Key_Mid)
        Me.GMT_Completed = Date_TS.set_SDT(Cut(In_Work, Key_Mid))

        ' Records without a stored account ID get one looked up from Loc_ID through the master
        ' account manager.
        If Me.MA_ID = 0 Then
            Me.MA_ID = Master_Account.MA_Mgr.getMA_ID__By_Loc_ID(Me.Loc_ID)
        End If

        If String.IsNullOrEmpty(Me.Attached_Forms) Then
            Me.Attached_Forms = "*"
        Else
            If Not Me.Attached_Forms(0) = "*" Then Me.Attached_Forms = "*" & Me.Attached_Forms
        End If
    End Sub
    Friend Function Is_LS() As Boolean
        Return Task_Is_Locksmith(Me.Task)
    End Function
    ''' <summary>
    ''' Adds up Invoiced across all thirteen breakdown groups. After Labor_Breakdown__ReBalance this
    ''' equals Labor_Total.
    ''' </summary>
    Public Function Labor_Breakdown__Total_Invoiced() As Decimal
        Return Decimal.Zero +
            LB_Service_Labor.Invoiced +
            LB_OOA.Invoiced +
            LB_HolHaz.Invoiced +
            LB_LS_Group_1.Invoiced +
            LB_LS_Group_2.Invoiced +
            LB_LS_Group_3.Invoiced +
            LB_LS_Group_4.Invoiced +
            LB_LS_Group_5.Invoiced +
            LB_LS_Group_6.Invoiced +
            LB_LS_Group_7.Invoiced +
            LB_LS_Group_8.Invoiced +
            LB_LS_Group_9.Invoiced +
            LB_LS_Group_10.Invoiced
    End Function
    ''' <summary>
    ''' Adds up Paid across all thirteen breakdown groups. No method here keeps this total tied to
    ''' Labor_Paid.
    ''' </summary>
    Public Function Labor_Breakdown__Total_Paid() As Decimal
        Return Decimal.Zero +
            LB_Service_Labor.Paid +
            LB_OOA.Paid +
            LB_HolHaz.Paid +
            LB_LS_Group_1.Paid +
            LB_LS_Group_2.Paid +
            LB_LS_Group_3.Paid +
            LB_LS_Group_4.Paid +
            LB_LS_Group_5.Paid +
            LB_LS_Group_6.Paid +
            LB_LS_Group_7.Paid +
            LB_LS_Group_8.Paid +
            LB_LS_Group_9.Paid +
            LB_LS_Group_10.Paid
    End Function
    ''' <summary>
    ''' Sets service labor to whatever part of Labor_Total the other groups do not cover. For
    ''' example, Labor_Total 200 with OOA 30 and Group 1 at 50 gives service labor 120. If the other
    ''' groups add up to more than Labor_Total, the result is negative.
    ''' </summary>
    Public Sub Labor_Breakdown__ReBalance()
        LB_Service_Labor.Invoiced = Labor_Total - Labor_Breakdown__Total_Invoiced__Mins_labor()
    End Sub
    Public Function Labor_Breakdown__Total_Invoiced__Mins_labor() As Decimal
        Return Decimal.Zero +
            LB_OOA.Invoiced +
            LB_HolHaz.Invoiced +
            LB_LS_Group_1.Invoiced +
            LB_LS_Group_2.Invoiced +
            LB_LS_Group_3.Invoiced +
            LB_LS_Group_4.Invoiced +
            LB_LS_Group_5.Invoiced +
            LB_LS_Group_6.Invoiced +
            LB_LS_Group_7.Invoiced +
            LB_LS_Group_8.Invoiced +
            LB_LS_Group_9.Invoiced +
            LB_LS_Group_10.Invoiced
    End Function
    ''' <summary>Process_Flag 0: the job was never authorized or paid.</summary>
    Enum ENUM_PROCESS_FLAG As Byte
        Not_Authorized_Or_Paid = 0
    End Enum
    ''' <summary>
    ''' Type codes written into the labor breakdown string. The values are stored in records, so
    ''' renumbering them would misread existing data. The locksmith groups use 11 to 20.
    ''' </summary>
    Enum Labor_Breakdown_Types
        Service = 0
        OOA = 1
        HolHaz = 2
        LS_Group_1 = 11
        LS_Group_2 = 12
        LS_Group_3 = 13
        LS_Group_4 = 14
        LS_Group_5 = 15
        LS_Group_6 = 16
        LS_Group_7 = 17
        LS_Group_8 = 18
        LS_Group_9 = 19
        LS_Group_10 = 20
    End Enum
    ''' <summary>
    ''' Clears every group first, so groups missing from the string read as zero. The string is a
    ''' list of "type*invoiced*paid!" items. For example, "0*120*80!1*30*0!" sets service labor to
    ''' 120/80 and OOA to 30/0. Item types that match no case are skipped.
    ''' </summary>
    Private Sub Labor_Breakdown_Items__Decompile()
        LB_Service_Labor.Invoiced = Decimal.Zero
        LB_OOA.Invoiced = Decimal.Zero
        LB_HolHaz.Invoiced = Decimal.Zero
        LB_LS_Group_1.Invoiced = Decimal.Zero
        LB_LS_Group_2.Invoiced = Decimal.Zero
        LB_LS_Group_3.Invoiced = Decimal.Zero
        LB_LS_Group_4.Invoiced = Decimal.Zero
        LB_LS_Group_5.Invoiced = Decimal.Zero
        LB_LS_Group_6.Invoiced = Decimal.Zero
        LB_LS_Group_7.Invoiced = Decimal.Zero
        LB_LS_Group_8.Invoiced = Decimal.Zero
        LB_LS_Group_9.Invoiced = Decimal.Zero
        LB_LS_Group_10.Invoiced = Decimal.Zero
        LB_Service_Labor.Paid = Decimal.Zero
        LB_OOA.Paid = Decimal.Zero
        LB_HolHaz.Paid = Decimal.Zero
        LB_LS_Group_1.Paid = Decimal.Zero
        LB_LS_Group_2.Paid = Decimal.Zero
        LB_LS_Group_3.Paid = Decimal.Zero
        LB_LS_Group_4.Paid = Decimal.Zero
        LB_LS_Group_5.Paid = Decimal.Zero
        LB_LS_Group_6.Paid = Decimal.Zero
        LB_LS_Group_7.Paid = Decimal.Zero
        LB_LS_Group_8.Paid = Decimal.Zero
        LB_LS_Group_9.Paid = Decimal.Zero
        LB_LS_Group_10.Paid = Decimal.Zero

        If Not String.IsNullOrEmpty(Labor_Breakdown_Items) Then
            Dim In_Work As String = Labor_Breakdown_Items
            Do Until String.IsNullOrEmpty(In_Work)
                Dim In_Work_Item As String = Cut(In_Work, "!")
                Select Case sInt(Cut(In_Work_Item, "*"))
                    Case Labor_Breakdown_Types.HolHaz
                        LB_HolHaz.Invoiced = sDecimal(Cut(In_Work_Item, "*"))
                        LB_HolHaz.Paid = sDecimal(Cut(In_Work_Item, "*"))
                    Case Labor_Breakdown_Types.LS_Group_1
                        LB_LS_Group_1.Invoiced = sDecimal(Cut(In_Work_Item, "*"))
                        LB_LS_Group_1.Paid = sDecimal(Cut(In_Work_Item, "*"))
                    Case Labor_Breakdown_Types.LS_Group_2
                        LB_LS_Group_2.Invoiced = sDecimal(Cut(In_Work_Item, "*"))
                        LB_LS_Group_2.Paid = sDecimal(Cut(In_Work_Item, "*"))
                    Case Labor_Breakdown_Types.LS_Group_3
                        LB_LS_Group_3.Invoiced = sDecimal(Cut(In_Work_Item, "*"))
                        LB_LS_Group_3.Paid = sDecimal(Cut(In_Work_Item, "*"))
                    Case Labor_Breakdown_Types.LS_Group_4
                        LB_LS_Group_4.Invoiced = sDecimal(Cut(In_Work_Item, "*"))
                        LB_LS_Group_4.Paid = sDecimal(Cut(In_Work_Item, "*"))
                    Case Labor_Breakdown_Types.LS_Group_5
                        LB_LS_Group_5.Invoiced = sDecimal(Cut(In_Work_Item, "*"))
                        LB_LS_Group_5.Paid = sDecimal(Cut(In_Work_Item, "*"))
                    Case Labor_Breakdown_Types.LS_Group_6
                        LB_LS_Group_6.Invoiced = sDecimal(Cut(In_Work_Item, "*"))
                        LB_LS_Group_6.Paid = sDecimal(Cut(In_Work_Item, "*"))
                    Case Labor_Breakdown_Types.LS_Group_7
                        LB_LS_Group_7.Invoiced = sDecimal(Cut(In_Work_Item, "*"))
                        LB_LS_Group_7.Paid = sDecimal(Cut(In_Work_Item, "*"))
                    Case Labor_Breakdown_Types.LS_Group_8
                        LB_LS_Group_8.Invoiced = sDecimal(Cut(In_Work_Item, "*"))
                        LB_LS_Group_8.Paid = sDecimal(Cut(In_Work_Item, "*"))
                    Case Labor_Breakdown_Types.LS_Group_9
                        LB_LS_Group_9.Invoiced = sDecimal(Cut(In_Work_Item, "*"))
                        LB_LS_Group_9.Paid = sDecimal(Cut(In_Work_Item, "*"))
                    Case Labor_Breakdown_Types.LS_Group_10
                        LB_LS_Group_10.Invoiced = sDecimal(Cut(In_Work_Item, "*"))
                        LB_LS_Group_10.Paid = sDecimal(Cut(In_Work_Item, "*"))
                    Case Labor_Breakdown_Types.OOA
                        LB_OOA.Invoiced = sDecimal(Cut(In_Work_Item, "*"))
                        LB_OOA.Paid = sDecimal(Cut(In_Work_Item, "*"))
                    Case Labor_Breakdown_Types.Service
                        LB_Service_Labor.Invoiced = sDecimal(Cut(In_Work_Item, "*"))
                        LB_Service_Labor.Paid = sDecimal(Cut(In_Work_Item, "*"))
                End Select
            Loop
        End If
    End Sub
    ''' <summary>
    ''' Writes one "type*invoiced*paid!" item per group that hasdata, in enum order. Groups with no
    ''' positive value are left out, and they read back as zero.
    ''' </summary>
    Private Sub Labor_Breakdown_Items__Compile()
        Dim sReturn As String = ""

        If LB_Service_Labor.hasdata Then sReturn &= Labor_Breakdown_Types.Service & "*" & LB_Service_Labor.Invoiced & "*" & LB_Service_Labor.Paid & "!"
        If LB_OOA.hasdata Then sReturn &= Labor_Breakdown_Types.OOA & "*" & LB_OOA.Invoiced & "*" & LB_OOA.Paid & "!"
        If LB_HolHaz.hasdata Then sReturn &= Labor_Breakdown_Types.HolHaz & "*" & LB_HolHaz.Invoiced & "*" & LB_HolHaz.Paid & "!"
        If LB_LS_Group_1.hasdata Then sReturn &= Labor_Breakdown_Types.LS_Group_1 & "*" & LB_LS_Group_1.Invoiced & "*" & LB_LS_Group_1.Paid & "!"
        If LB_LS_Group_2.hasdata Then sReturn &= Labor_Breakdown_Types.LS_Group_2 & "*" & LB_LS_Group_2.Invoiced & "*" & LB_LS_Group_2.Paid & "!"
        If LB_LS_Group_3.hasdata Then sReturn &= Labor_Breakdown_Types.LS_Group_3 & "*" & LB_LS_Group_3.Invoiced & "*" & LB_LS_Group_3.Paid & "!"
        If LB_LS_Group_4.hasdata Then sReturn &= Labor_Breakdown_Types.LS_Group_4 & "*" & LB_LS_Group_4.Invoiced & "*" & LB_LS_Group_4.Paid & "!"
        If LB_LS_Group_5.hasdata Then sReturn &= Labor_Breakdown_Types.LS_Group_5 & "*" & LB_LS_Group_5.Invoiced & "*" & LB_LS_Group_5.Paid & "!"
        If LB_LS_Group_6.hasdata Then sReturn &= Labor_Breakdown_Types.LS_Group_6 & "*" & LB_LS_Group_6.Invoiced & "*" & LB_LS_Group_6.Paid & "!"
        If LB_LS_Group_7.hasdata Then sReturn &= Labor_Breakdown_Types.LS_Group_7 & "*" & LB_LS_Group_7.Invoiced & "*" & LB_LS_Group_7.Paid & "!"
        If LB_LS_Group_8.hasdata Then sReturn &= Labor_Breakdown_Types.LS_Group_8 & "*" & LB_LS_Group_8.Invoiced & "*" & LB_LS_Group_8.Paid & "!"
        If LB_LS_Group_9.hasdata Then sReturn &= Labor_Breakdown_Types.LS_Group_9 & "*" & LB_LS_Group_9.Invoiced & "*" & LB_LS_Group_9.Paid & "!"
        If LB_LS_Group_10.hasdata Then sReturn &= Labor_Breakdown_Types.LS_Group_10 & "*" & LB_LS_Group_10.Invoiced & "*" & LB_LS_Group_10.Paid & "!"

        Me.Labor_Breakdown_Items = sReturn
    End Sub

    ''' <summary>
    ''' One invoiced and paid amount pair for a labor breakdown group.
    ''' </summary>
    Class Labor_Breakdown__Detail
        Public Invoiced, Paid As Decimal
        ''' <summary>
        ''' True when either amount is positive. A pair that is zero or negative counts as having no
        ''' data.
        ''' </summary>
        Public Function hasdata() As Boolean
            If Invoiced > 0 Or Paid > 0 Then
                Return True
            Else
                Return False
            End If
        End Function
    End Class
    ''' <summary>
    ''' Title match is exact and case-sensitive against a freshly parsed list.
    ''' </summary>
    Friend Function contains_Auth_Adj(title As String) As Boolean
        For Each Auth_Item In Me.get_Auth_List
            If Auth_Item.Title = title Then Return True
        Next
        Return False
    End Function
    ''' <summary>
    ''' Returns the first item whose title matches, or Nothing. It is a new parsed copy, so changing
    ''' it does not change Auth_Adj.
    ''' </summary>
    Friend Function get_Auth(title As String) As Auth_Adjustment_Item__Detail
        For Each Ai In Me.get_Auth_List
            If Ai.Title = title Then Return Ai
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Links each stored item to the adjustment definition with the same Title. When that
    ''' definition has ReRunNumbersOnChange, the amount is recalculated with Figure_Pay. Auth_Adj is
    ''' rewritten only when at least one amount changed. Items with no matching definition are
    ''' recompiled unchanged.
    ''' </summary>
    Friend Sub recheck_Auth_Adj(auth_Adjustments As List(Of Auth_Adjustment__Detail))
        If String.IsNullOrEmpty(Auth_Adj) Then Exit Sub

        'rebuild Auth_Adj based on current aa's
        Dim New_Auth_Adj As String = ""
        Dim ass_modified As Boolean = False
        For Each Ai In Me.get_Auth_List
            For Each Aa In auth_Adjustments
                If Aa.Title = Ai.Title Then
                    Ai.Auth_Set = Aa
                    Exit For
                End If
            Next

            If Not IsNothing(Ai.Auth_Set) Then
                If Ai.Auth_Set.ReRunNumbersOnChange Then
                    Dim Current_Value = Ai.Auth_Set.Figure_Pay(Me)
                    If Current_Value <> Ai.Amount Then
                        Ai.Amount = Current_Value
                        ass_modified = True
                    End If
                End If
            End If
            New_Auth_Adj &= Ai.Compile
        Next
        If ass_modified Then Auth_Adj = New_Auth_Adj
    End Sub
    ''' <summary>
    ''' Prompted and Whole_Amt adjustments keep aa_amt as a flat amount. The other base types treat
    ''' aa_amt as a percent of Invoiced, Labor_Total or Labor_plus_Parts_mins_CoG, rounded through
    ''' currency formatting and Cleand. For example, 10 on Invoiced 250 gives 25.00. Unknown types
    ''' fall back to aa_amt.
    ''' </summary>
    Private Function AA__Add_Item__Amount(aa As Auth_Adjustment__Detail, aa_amt As Decimal) As Decimal
        AA__Add_Item__Amount =
            If(aa.Based_On = Auth_Adjustment__Detail.Based_On__Types.Prompted Or aa.Based_On = Auth_Adjustment__Detail.Based_On__Types.Whole_Amt, aa_amt,
            If(aa.Get_Based_On = Auth_Adjustment__Detail.Based_On__Types.Amount_Invoiced, Cleand((aa_amt * 0.01 * Invoiced).ToString("c")),
            If(aa.Get_Based_On = Auth_Adjustment__Detail.Based_On__Types.Labor, Cleand((aa_amt * 0.01 * Me.Labor_Total).ToString("c")),
            If(aa.Get_Based_On = Auth_Adjustment__Detail.Based_On__Types.Labor_Parts_CoG, Cleand((aa_amt * 0.01 * Me.Labor_plus_Parts_mins_CoG).ToString("c")),
            aa_amt))))
    End Function
    Friend Function reapply_Auth_Adj_Payments(auth_Adjustments As List(Of Auth_Adjustment__Detail)) As Boolean
        'used to reapply auth adj payments after AA has been modified after applied. This has to work with the labor brekdown items and pay items, so this is important.

        'returns false when any part of the auth adj is not balanced and not re-run by checkbox (and therefore should not be touched)

        Dim Auth_Items = Get_Auth_List()

        ' Starts as True and becomes False once any matched item injects into labor groups 1 to
        ' 10.
        Dim v__RV As Boolean = True
        Dim updated_amt As Decimal
        Dim modified_auth_adj As Boolean = False
        For Each Ai In Auth_Items
            If IsNothing(Ai.Auth_Set) Then
                For Each Aa In auth_Adjustments
                    If Aa.Title = Ai.Title Then
                        'got it
                        Ai.Auth_Set = Aa
                        Exit For
                    End If
                Next
            End If

            'need this because it could be the aa doesn't exist any longer, in which case don't process it, and aa set will be nothing, do nothing, 
            If IsNothing(Ai.Auth_Set) Then Continue For

            ' Recalculates the amount from the definition's current Amount and base, and marks the
            ' list for rewriting when the result differs from the stored amount.
            If Ai.Auth_Set.ReRunNumbersOnChange Then
                updated_amt = AA__Add_Item__Amount(Ai.Auth_Set, Cleand(Ai.Auth_Set.Amount))
                If updated_amt <> Ai.Amount Then
                    modified_auth_adj = True
                    Ai.Amount = updated_amt
                End If
            End If

            'and this is to fix the Labor breakdown numbers
            If Ai.Auth_Set.Labor_Group__Injection Then
                ' Picks the locksmith group named by Labor_Group__ID. IDs outside 1 to 10 give
                ' Nothing, and no labor breakdown group is changed.
                Dim LB As New Labor_Breakdown__Detail
                Select Case Ai.Auth_Set.Labor_Group__ID
                    Case 1 : LB = LB_LS_Group_1 : v__RV = False
                    Case 2 : LB = LB_LS_Group_2 : v__RV = False
                    Case 3 : LB = LB_LS_Group_3 : v__RV = False
                    Case 4 : LB = LB_LS_Group_4 : v__RV = False
                    Case 5 : LB = LB_LS_Group_5 : v__RV = False
                    Case 6 : LB = LB_LS_Group_6 : v__RV = False
                    Case 7 : LB = LB_LS_Group_7 : v__RV = False
                    Case 8 : LB = LB_LS_Group_8 : v__RV = False
                    Case 9 : LB = LB_LS_Group_9 : v__RV = False
                    Case 10 : LB = LB_LS_Group_10 : v__RV = False
                    Case Else : LB = Nothing
                End Select
                If Not IsNothing(LB) Then
                    ' Moves the group to the adjustment amount, then rebalances so service labor
                    ' takes up the difference. For example, with Labor_Total 200, raising Group 3
                    ' from 40 to 60 lowers service labor by 20.
                    If Ai.Amount <> LB.Invoiced Then
                        LB.Invoiced = Ai.Amount
                        Labor_Breakdown__ReBalance()
                    End If
                End If
            End If
        Next
        ' Writes the list back only when an amount changed, so the stored string is left as it was
        ' otherwise.
        If modified_auth_adj Then
            Dim nAuth_Adj As String = ""
            For Each Ai In Auth_Items
                nAuth_Adj &= Ai.Compile
            Next
            Auth_Adj = nAuth_Adj
        End If
        Return v__RV
    End Function
    Friend Sub Move_All_Fields_Into_Notes()
        'this function is to move ALL fields into ACall notes, so that edits can be tracked. During this time, 4.17.0

        If Payment_Cash > 0 Then Notes &= "Cash: " & Payment_Cash.ToString("c") & " "
        ' Each positive payment is appended with a label in currency format, and values of zero or
        ' less are skipped. Nothing clears Notes first, so each call appends the text again.
        If Payment_CC > 0 Then Notes &= "CC: " & Payment_CC.ToString("c") & " "
        If Payment_Check > 0 Then Notes &= "Chk: " & Payment_Check.ToString("c") & " "
        If Payment_Account > 0 Then Notes &= "Acc: " & Payment_Account.ToString("c") & " "

        ' Labor_Total and Parts_Total include the non-taxed amounts. For example, Labor 80 +
        ' Labor__Non_Tax 20 appends "Labor: $100.00 ".
        If Labor_Total > 0 Then Notes &= "Labor: " & Labor_Total.ToString("c") & " "
        If Parts_Total > 0 Then Notes &= "Parts: " & Parts_Total.ToString("c") & " "
        If Cost_of_Goods > 0 Then Notes &= "CoG: " & Cost_of_Goods.ToString("c") & " "

    End Sub
    ''' <summary>
    ''' Rebuilds Auth_Adj from every item whose title is not v, so all items with that title are
    ''' removed. With no items left, Auth_Adj becomes an empty string.
    ''' </summary>
    Friend Sub remove_Auth_Adj(v As String)
        Dim sNew As String = ""
        For Each Item In Me.get_Auth_List
            If Item.Title = v Then

            Else
                sNew &= Item.Compile
            End If
        Next
        Auth_Adj = sNew
    End Sub
    Friend Function getStatus() As String
        ' Returns the Status number converted to text.
        Return Me.Status
    End Function
End Class
End Namespace
