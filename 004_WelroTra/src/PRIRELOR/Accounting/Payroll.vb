' Works out a technician's pay on one call record and splits a call's payment into labor and tax.
' Calculate_Pay_Pro and Calculate_Pay are two separate ways to price a call. Each looks up the
' technician by w.TechID, writes paid amounts onto the call, and ends by storing Get_Gross(w) in
' w.Pay. Calculate_Pay reads the technician's Payroll rate strings through Get_BasePay,
' Get_IsFlat, Refresh__Labor_Paid and Get_BasePay_Amount, where a rate containing "%" is a
' percentage of a total and any other rate is a flat amount. Calculate_Pay_Pro instead walks the
' technician's Payroll_Pro_List rules. Roll_Labor and Roll_LaborT iterate labor and tax until they
' add up to the payment, and the Tax Reversal helpers run Roll_LaborT on a blank call record.
Imports WelroTra.PRIRELOR

Namespace PRIRELOR.Accounting
''' <summary>
''' All members are Shared and keep no state between calls; every result is written back into the
''' ACall__Detail passed in.
''' </summary>
Public Class Payroll
    ''' <summary>
    ''' Passed to the logger as the source name when Calculate_Pay or Roll_LaborT catches an
    ''' exception.
    ''' </summary>
    Const FILE_TAG = "Payroll"

    ''' <summary>
    ''' Prices the call from the technician's Payroll_Pro_List rules. A rule applies only if it
    ''' passes every gate in turn: collection, account, call type (TC), then task/service. A
    ''' matching rule pays one bucket, chosen by its Labor_Type text. Most buckets are guarded by
    ''' "Paid = 0", so the first matching rule for a bucket wins and later rules for it are ignored.
    ''' </summary>
    Friend Shared Sub Calculate_Pay_Pro(ByRef w As ACall__Detail)
        'take call object from dispatch
        'processes through Payroll_Pro criteria
        Dim xTech As Personnel.Personnel__Detail = WelroTra.PRIRELOR.Personnel.Mgr.Get_Per(w.TechID)
        ' With no technician found, the call is left exactly as it was; even the paid fields are
        ' not zeroed.
        If IsNothing(xTech) Then Exit Sub
        'check the payroll_pro settings, if not loaded, try to load it up
        If xTech.Payroll_Pro_List.Count = 0 Then
            If String.IsNullOrEmpty(xTech.Payroll_Settings) Then Exit Sub
            xTech.Decompile_Payroll_Settings()
        End If


        'always start this off with clean sweep
        Dim Has_All_Accounts_Happened As Boolean = False

        'everything Labor is 0 as of start
        w.Labor_Paid = 0
        w.Parts_Paid = 0
        w.OOA_Paid = 0
        w.HolHaz_Paid = 0
        ' Every Paid field must start at zero, because the "Paid = 0" checks below mean "not yet
        ' paid". A value left over from an earlier run would block the matching rule from paying.
        w.LB_HolHaz.Paid = 0
        w.LB_OOA.Paid = 0
        w.LB_Service_Labor.Paid = 0
        w.LB_LS_Group_1.Paid = 0
        w.LB_LS_Group_2.Paid = 0
        w.LB_LS_Group_3.Paid = 0
        w.LB_LS_Group_4.Paid = 0
        w.LB_LS_Group_5.Paid = 0
        w.LB_LS_Group_6.Paid = 0
        w.LB_LS_Group_7.Paid = 0
        w.LB_LS_Group_8.Paid = 0
        w.LB_LS_Group_9.Paid = 0
        w.LB_LS_Group_10.Paid = 0

' Target of the second pass. For a call with an account, rules flagged All_Accounts are skipped
' the first time through and only applied after the loop jumps back here. Account-specific rules
' therefore fill the guarded buckets before any All_Accounts rule can.
Do_All_TCs:
        For Each xPayPro In xTech.Payroll_Pro_List
            ' Payment is only compared with zero. A zero payment fails Collection_Required rules,
            ' and a positive payment fails Zero_Collection_Required rules.
            If xPayPro.Collection_Required Then
                If w.Payment = 0 Then Continue For 'if collection required and no collection made, next please
            End If
            If (xPayPro.Zero_Collection_Required) Then
                If w.Payment > 0 Then Continue For 'if no collection required and collection made, next please
            End If

            'ACCOUNT
            If Not String.IsNullOrEmpty(w.Account) Then
                'but there is, so only proceed with all_accounts
                If xPayPro.All_Accounts Then
                    'only processed on the second pass
                    If Has_All_Accounts_Happened Then
                        ' Reached only on the second pass. Rules with an account list also match
                        ' again on that pass, but the guarded buckets they filled on the first
                        ' pass stay as they are.
                        GoTo Execute_Labor_Rules
                    Else
                        'first pass, skip
                        Continue For
                    End If
                Else
                    ' The call's account name must appear in the rule's Accounts_List; otherwise
                    ' the rule is skipped.
                    If Not xPayPro.Accounts_List.Contains(w.Account) Then
                        Continue For
                    End If
                End If
            Else
                'only looking for all_public
                If Not xPayPro.All_Public Then Continue For
            End If

' Falls straight through into the call-type check below; the label only serves as the GoTo target
' for All_Accounts rules.
Execute_Labor_Rules:

' Second gate: either the rule covers every call type, or the call's TC must appear in TCs_List.
Check_TC:
            'if all call types are flagged, then check is bypassed
            If xPayPro.All_TCs Then GoTo Check_Task
            'if the call type of this blank is on the list, go to Tasks
            If xPayPro.TCs_List.Contains(w.TC) Then GoTo Check_Task
            'none of the other checks hold, next please
            Continue For

' Third gate. String.Contains is case-sensitive, so only tasks with an upper-case "EDU." take the
' EDU branch. Non-EDU tasks never look at Is_EDU, so an Is_EDU rule can still match them through
' its services.
Check_Task:
            If w.Task.Contains("EDU.") Then
                'this is an EDU, but only do EDUs
                If xPayPro.Is_EDU Then GoTo Execute__PayPro
                ' An EDU task matched by a non-EDU rule stops here and does not fall through to
                ' the service checks.
                Continue For
            End If

            'this is not an EDU
            'All Services?
            If xPayPro.All_Services Then GoTo Execute__PayPro
' One matching service is enough. If no service matches the task, the rule is skipped.
Do_Services:
            'could be a bunch of services though
            For Each svc In xPayPro.Services_List
                If w.Task_Contains_Service(svc) Then GoTo Execute__PayPro
            Next
            Continue For
' Only GOA and Completed calls are paid. For any other status the rule matches but writes nothing,
' so all buckets keep the zero set at the start.
Execute__PayPro:
            'good criteria fit, on to execute

            'dispatched, or time to do the others?
            If w.Status = Pulsar_Call_Screen.Call_Status.GOA Then
                'is dispatched
                'is this a GOA?
                'is this GOA already paid?
                If w.LB_Service_Labor.Paid = 0 Then
                    'no, not GOA paid yet
                    If xPayPro.Labor_Type = "Gone On Arrival" Then
                        ' A GOA percentage is taken from the invoiced service labor. Example:
                        ' Invoiced 80 with Amount_Value 25 gives 80 × 0.25 = 20.00.
                        If xPayPro.Amount_Is_Percent Then
                            w.LB_Service_Labor.Paid = CDbl(w.LB_Service_Labor.Invoiced) * (xPayPro.Amount_Value * 0.01)
                            ' Decimal.Round with two places uses the default midpoint rounding to
                            ' even. The Roll_Labor methods below round away from zero instead.
                            w.LB_Service_Labor.Paid = Decimal.Round(w.LB_Service_Labor.Paid, 2)
                        Else
                            ' Flat GOA pay is the rule's Amount_Value as it stands, whatever was
                            ' invoiced.
                            w.LB_Service_Labor.Paid = xPayPro.Amount_Value
                        End If
                    End If
                End If
            ElseIf w.Status = Pulsar_Call_Screen.Call_Status.Completed Then
                'is completed call event
OOA:
                'check the completed call event criteria
                If xPayPro.Labor_Type = "Completed Call" Then
                    ' "Completed Call" rules are not guarded by Paid = 0. Each matching rule of
                    ' this type, including on the second pass, overwrites LB_Service_Labor.Paid
                    ' with a percentage of Labor_Total.
                    If xPayPro.Amount_Is_Percent Then
                        w.LB_Service_Labor.Paid = w.Labor_Total * (xPayPro.Amount_Value * 0.01)
                        w.LB_Service_Labor.Paid = Decimal.Round(w.LB_Service_Labor.Paid, 2)
                    Else
                        w.LB_Service_Labor.Paid = xPayPro.Amount_Value
                    End If
                ElseIf w.LB_Service_Labor.Paid = 0 Then
                    'check was not printed YET, so print it
                    If w.LB_Service_Labor.Paid = 0 Then
                        ' "Total Labor" needs invoiced service labor above zero, but its
                        ' percentage is taken from the whole Labor_Total. Example: Labor_Total 150
                        ' at 20 gives 30.00.
                        If xPayPro.Labor_Type = "Total Labor" Then
                            'Labor Group
                            If w.LB_Service_Labor.Invoiced > 0 Then
                                If xPayPro.Amount_Is_Percent Then
                                    w.LB_Service_Labor.Paid = w.Labor_Total * (xPayPro.Amount_Value * 0.01)
                                    w.LB_Service_Labor.Paid = Decimal.Round(w.LB_Service_Labor.Paid, 2)
                                Else
                                    w.LB_Service_Labor.Paid = xPayPro.Amount_Value
                                End If
                            End If
                        ElseIf xPayPro.Labor_Type = "Service Labor" Then
                            ' "Service Labor" bases its percentage only on
                            ' LB_Service_Labor.Invoiced, not on Labor_Total.
                            If w.LB_Service_Labor.Paid = 0 Then
                                'Labor Group
                                If w.LB_Service_Labor.Invoiced > 0 Then
                                    If xPayPro.Amount_Is_Percent Then
                                        w.LB_Service_Labor.Paid = w.LB_Service_Labor.Invoiced * (xPayPro.Amount_Value * 0.01)
                                        w.LB_Service_Labor.Paid = Decimal.Round(w.LB_Service_Labor.Paid, 2)
                                    Else
                                        w.LB_Service_Labor.Paid = xPayPro.Amount_Value
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
                'is PARTS paid yet
                If w.Parts_Paid = 0 Then
                    'No, parts not paid out yet
                    If xPayPro.Labor_Type = "Total Parts" Then
                        'parts
                        If w.Parts_Total > 0 Then
                            ' Parts pay is written to Parts_Paid, which Get_Gross adds separately
                            ' from Labor_Paid.
                            If xPayPro.Amount_Is_Percent Then
                                w.Parts_Paid = w.Parts_Total * (xPayPro.Amount_Value * 0.01)
                                w.Parts_Paid = Decimal.Round(w.Parts_Paid, 2)
                            Else
                                w.Parts_Paid = xPayPro.Amount_Value
                            End If
                        End If
                    ElseIf w.Parts_Paid = 0 Then
                        ' The inner test repeats the outer Parts_Paid = 0 check, so it does not
                        ' change which rules pay.
                        If xPayPro.Labor_Type = "Parts - Cost of Goods" Then
                            'parts
                            If w.Parts_Total > 0 Then
                                If xPayPro.Amount_Is_Percent Then
                                    ' The margin is taken before the percentage. Example:
                                    ' Parts_Total 200, Cost_of_Goods 120 and 50 gives (200 − 120)
                                    ' × 0.5 = 40.00. If cost exceeds the parts total, the result
                                    ' is negative.
                                    w.Parts_Paid = (w.Parts_Total - w.Cost_of_Goods) * (xPayPro.Amount_Value * 0.01)
                                    w.Parts_Paid = Decimal.Round(w.Parts_Paid, 2)
                                Else
                                    w.Parts_Paid = xPayPro.Amount_Value
                                End If
                            End If
                        End If
                    End If
                End If

                'OOA 
                If w.LB_OOA.Paid = 0 Then
                    ' A rule carries one Labor_Type, so among the buckets below (OOA, holiday and
                    ' labor group) each rule can fill at most one.
                    If xPayPro.Labor_Type = "Out Of Area" Then
                        'OOA
                        If w.LB_OOA.Invoiced > 0 Then
                            If xPayPro.Amount_Is_Percent Then
                                w.LB_OOA.Paid = w.LB_OOA.Invoiced * (xPayPro.Amount_Value * 0.01)
                                w.LB_OOA.Paid = Decimal.Round(w.LB_OOA.Paid, 2)
                            Else
                                w.LB_OOA.Paid = xPayPro.Amount_Value
                            End If
                        End If
                    End If
                End If
                'HOLHAZ
                If w.LB_HolHaz.Paid = 0 Then
                    ' Holiday pay is a percentage of LB_HolHaz.Invoiced, or a flat amount when
                    ' some was invoiced.
                    If xPayPro.Labor_Type = "Holiday Additional" Then
                        If w.LB_HolHaz.Invoiced > 0 Then
                            If xPayPro.Amount_Is_Percent Then
                                w.LB_HolHaz.Paid = w.LB_HolHaz.Invoiced * (xPayPro.Amount_Value * 0.01)
                                w.LB_HolHaz.Paid = Decimal.Round(w.LB_HolHaz.Paid, 2)
                            Else
                                w.LB_HolHaz.Paid = xPayPro.Amount_Value
                            End If
                        End If
                    End If
                End If
                'LabGroups
                If w.LB_LS_Group_1.Paid = 0 Then
                    ' Labor group pay follows the same pattern: percentage of that group's
                    ' invoiced amount, or a flat amount.
                    If xPayPro.Labor_Type = "Labor Group 1" Then
                        If w.LB_LS_Group_1.Invoiced > 0 Then
                            If xPayPro.Amount_Is_Percent Then
                                w.LB_LS_Group_1.Paid = w.LB_LS_Group_1.Invoiced * (xPayPro.Amount_Value * 0.01)
                                w.LB_LS_Group_1.Paid = Decimal.Round(w.LB_LS_Group_1.Paid, 2)
                            Else
                                w.LB_LS_Group_1.Paid = xPayPro.Amount_Value
                            End If
                        End If
                    End If
                End If
            End If
        Next
        ' After the first pass the flag is raised and the whole rule list is walked again. On the
        ' second pass this test is false, so the loop ends.
        If Not Has_All_Accounts_Happened Then
            Has_All_Accounts_Happened = True
            GoTo Do_All_TCs
        End If

        ' Labor_Paid takes the breakdown total held on the call, so the LB_ buckets feed gross pay
        ' through it. Parts_Paid is added by Get_Gross on its own.
        w.Labor_Paid = w.Labor_Breakdown__Total_Paid
        w.Pay = Get_Gross(w)
    End Sub

    ''' <summary>
    ''' Prices the call from the technician's Payroll rate strings. Include_LS forces locksmith
    ''' labor and parts pay to be recomputed. Do_Not_Clear_OOA_For_Account keeps OOA amounts on
    ''' account calls. Treat_Pick_As_LS zeroes base pay on locksmith pick calls instead of rewriting
    ''' the task. The call's Task, Labor, Parts, OOA and HolHaz fields may be changed along the way,
    ''' not only the paid fields.
    ''' </summary>
    Friend Shared Sub Calculate_Pay(ByRef w As ACall__Detail, Include_LS As Boolean, Do_Not_Clear_OOA_For_Account As Boolean, Treat_Pick_As_LS As Boolean)
        Try

            Dim xTech As Personnel.Personnel__Detail = WelroTra.PRIRELOR.Personnel.Mgr.Get_Per(w.TechID)
            ' An unknown technician leaves the call untouched, and Pay is not recomputed.
            If IsNothing(xTech) Then Exit Sub
            Dim x As Integer, UB As Integer
            With w
                ' An empty Auth_Adj on an account call is filled from the first Acc.Accounts entry
                ' whose location and account name match. If that entry's own Auth_Adj is empty,
                ' the search still stops and the call's value stays empty.
                If .Auth_Adj = "" Then
                    If Not .Account = "" Then
                        'Have One:  Get Auth Adjustment From Account Locate
                        'Here is an Auth Adjustment
                        UB = Acc.GetUpperBound
                        For x = 0 To UB
                            If Acc.Accounts(x).Location = .Location Then
                                If Acc.Accounts(x).Account_Name = .Account Then
                                    If Acc.Accounts(x).Auth_Adj = "" Then
                                    Else
                                        .Auth_Adj = Acc.Accounts(x).Auth_Adj
                                    End If
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                End If

                '4/15/2015
                If .Task.IndexOf("LP") > -1 Then
                    ' Replace changes every "LP" in the task. The later "Pick" tests and
                    ' Get_BasePay's "PICK" test then see it.
                    .Task = .Task.Replace("LP", "Pick")
                End If


                .HolHaz_Paid = 0
                'Account Challange:
                If Not .Account = "" Then
                    If .Status = Pulsar_Call_Screen.Call_Status.GOA Then
                        ' An unpaid GOA on an account is charged the account's Charge_GOA into
                        ' Payment_Account. The GOA base pay below is then computed on that amount
                        ' instead of on zero.
                        If .Payment = 0 Then
                            Dim xLoc As Location.Location__Detail
                            Dim xAcct As Accountsx.Account__Detail
                            xLoc = Location.Locations.Get_Location(.Location)
                            If Not IsNothing(xLoc) Then
                                xAcct = Accounts.Get_Account(xLoc.Loc_ID, .Account)
                                If Not IsNothing(xAcct) Then
                                    .Payment_Account = xAcct.Charge_GOA
                                End If
                            End If
                        End If
                    End If
                    If Not Do_Not_Clear_OOA_For_Account Then
                        .OOA = 0
                        .OOA_Paid = 0
                    End If
                    .HolHaz = 0
                    .HolHaz_Paid = 0
                End If

                ' Applies only to tasks containing "Pick" that Task_Is_Locksmith also accepts.
                ' Unless Treat_Pick_As_LS is set, a call with both labor and parts becomes "LS".
                ' Otherwise it becomes "Pick" with its labor and parts amounts cleared.
                If .Task.IndexOf("Pick") > -1 And Task_Is_Locksmith(.Task) Then
                    If Treat_Pick_As_LS Then
                        .BasePay = 0
                    Else
                        If .Labor_Total > 0 And .Parts_Total > 0 Then
                            'Had LS and Parts Both
                            .Task = "LS"
                            .BasePay = 0
                        Else
                            'Had Lock Pick
                            .Task = "Pick"
                            .Labor = 0
                            .Labor__Non_Tax = 0
                            .Parts = 0
                            .Parts__Non_Tax = 0
                        End If
                    End If
                End If


                '4-5-2015:
                'LS/Pick/Kluts/etc Configuration: Pay First, Total Labor - Kluts
                If .Task.IndexOf("Pick") > -1 And Treat_Pick_As_LS = False Then
                    ' Runs on the task as rewritten above. A "Pick" call with labor and no parts
                    ' has its labor cleared; one with both is turned into "LS".
                    If .Labor_Total > 0 And .Parts_Total = 0 Then
                        'had a bunch of LS, no parts, still pure Pick
                        .Labor = 0
                        .Labor__Non_Tax = 0
                    End If
                    If .Labor_Total > 0 And .Parts_Total > 0 Then
                        'had LS and Parts Both
                        .Task = "LS"
                    End If
                End If

                ' Calls neither GOA nor Completed are fully zeroed, Pay included, and the method
                ' returns before Get_Gross.
                If Not (.Status = Pulsar_Call_Screen.Call_Status.GOA) And Not (.Status = Pulsar_Call_Screen.Call_Status.Completed) Then
                    .OOA = 0
                    .OOA_Paid = 0
                    .HolHaz = 0
                    .HolHaz_Paid = 0
                    .BasePay = 0
                    .Parts = 0
                    .Labor = 0
                    .Labor__Non_Tax = 0
                    .Parts__Non_Tax = 0
                    .Tax = 0
                    .TaxUsed = 0
                    .Pay = 0
                    Exit Sub
                End If

                'Labor_Paid was the Parts and Labor, the Base
                If My.Settings.Acc__Parts_Labor_Tax Then
                    ' With this setting on, parts and labor pay are cleared and only a GOA call is
                    ' paid. It gets its GOA rate on .Payment, written into Labor_Paid. A Completed
                    ' call keeps whatever BasePay, OOA_Paid and HolHaz_Paid it already had.
                    .Labor_Paid = 0
                    .Parts_Paid = 0
                    If .Status = Pulsar_Call_Screen.Call_Status.GOA Then
                        'Clear Out The OOA and HolHaz
                        .OOA = 0
                        .OOA_Paid = 0
                        .HolHaz = 0
                        .HolHaz_Paid = 0
                        'Pay Call
                        .Labor_Paid = Get_BasePay_Amount(xTech.Payroll.GOA, .Payment)
                    ElseIf .Status = Pulsar_Call_Screen.Call_Status.Completed Then
                        'Only When Completed
                    End If
                Else
                    'Not on Par & Labor Together, 20141220
                    'each category paid separately, pay base together
                    If Not Task_Is_Locksmith(.Task) Then
                        'LS/Pick/Kluts/etc Configuration: Pay First, Total Labor - Kluts

                        If .Status = Pulsar_Call_Screen.Call_Status.GOA Then
                            'Clear Out The OOA and HolHaz
                            .OOA = 0
                            .OOA_Paid = 0
                            .HolHaz = 0
                            .HolHaz_Paid = 0
                            'Pay Call
                            If .BasePay = 0 Then .BasePay = Get_BasePay_Amount(xTech.Payroll.GOA, .Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check)
                        ElseIf .Status = Pulsar_Call_Screen.Call_Status.Completed Then
                            'Only When Completed
                            'Get the Take of %, etc and place into OOA_Paid variable
                            'Not really Paid until the beginning of Ledger_Master, but
                            'this is the Best Process to do it, minimal effort.
                            'Up there is Stat 6 for GML.  This down here isn't even applicable to GML
                            'This is for other programs somewhere in the beginning of the Ledger_Master
                            '   Routine
                            If Get_IsFlat(xTech, .Task, .TC, Not .Account = "") Then 'please note: this is inverted in the call
                                ' Get_IsFlat takes "has an account" while Get_BasePay takes "has
                                ' no account", hence the two opposite tests. A flat rate ignores
                                ' its total, so the gross payment is passed unchanged.
                                .BasePay = Get_BasePay(xTech, .Task, .Account.Trim = "", .TC, .Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check)
                            Else
                                ' A percentage base excludes the amounts paid on their own below,
                                ' so they are not paid twice. Example: payments 150, OOA 20,
                                ' HolHaz 0, Additional_Pay 10 and surcharge 5 leave 115; a "30%"
                                ' rate gives 34.50.
                                .BasePay = Get_BasePay(xTech, .Task, .Account.Trim = "", .TC, .Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check - .OOA - .HolHaz - .Additional_Pay - .Charged_Surcharge)
                            End If
                            .OOA_Paid = 0
                            If Not .OOA = 0 Then
                                ' OOA and holiday pay each use their own technician rate on the
                                ' charged amount, and are zero when nothing was charged.
                                .OOA_Paid = Get_BasePay_Amount(xTech.Payroll.OOA, .OOA)
                            End If
                            .HolHaz_Paid = 0
                            If Not .HolHaz = 0 Then
                                .HolHaz_Paid = Get_BasePay_Amount(xTech.Payroll.HolHaz, .HolHaz)
                            End If
                        End If
                    Else
                        'Locksmith Call:

                        .OOA = 0
                        ' Locksmith calls never earn OOA pay, whatever the caller asked through
                        ' Do_Not_Clear_OOA_For_Account.
                        .OOA_Paid = 0

                        If .Status = Pulsar_Call_Screen.Call_Status.GOA Then
                            'Clear Out The OOA and HolHaz
                            .HolHaz = 0
                            .HolHaz_Paid = 0
                            'Pay Call
                            If .BasePay = 0 Then .BasePay = Get_BasePay_Amount(xTech.Payroll.GOA, .Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check)
                        End If

                        'This Get_Base_Paid and Refresh ops on Labor today 20141221
                        'should apply to Parts on the Other side 
                        '5/6/2019
                        If Include_LS Then
                            ' Without Include_LS, labor or parts pay that is already non-zero is
                            ' kept as it is. Only zero values are filled in below.
                            .Labor_Paid = 0
                            .Parts_Paid = 0
                        End If

                        If .Labor_Total > 0 And .Labor_Paid = 0 Then
                            ' Labor pay comes from the technician's Labor rate after the
                            ' authorized adjustments are taken off.
                            Refresh__Labor_Paid(w)
                        End If

                        ' Parts pay uses the technician's Parts rate on the margin, Parts_Total
                        ' minus Cost_of_Goods.
                        If .Parts_Total > 0 And .Parts_Paid = 0 Then
                            'Parts Pay Base
                            .Parts_Paid = Get_BasePay_Amount(xTech.Payroll.Parts, .Parts_Total - .Cost_of_Goods)
                        End If
                    End If
                End If


                '4/9/2015
                .Pay = Get_Gross(w)
            End With

        Catch ex As Exception
            ' The exception is logged and swallowed. The call may be left partly updated, and Pay
            ' may not be recomputed.
            Loggingx.Logger.Record(ex, "Calculate_Pay", FILE_TAG, True)
        End Try
    End Sub

    ''' <summary>
    ''' Turns a rate string into money. If the string contains "%" it is a percentage of dTotal;
    ''' otherwise the number itself is the amount and dTotal is ignored. Example: "30%" on 115 gives
    ''' 115 × 0.30 = 34.50, formatted to two decimals and converted back to Decimal. A zero total
    ''' returns 0 without parsing the rate. Neither ByRef argument is assigned.
    ''' </summary>
    Friend Shared Function Get_BasePay_Amount(ByRef sPay As String, ByRef dTotal As Decimal) As Decimal
        If sPay.IndexOf("%") > -1 Then
            'percent
            If dTotal = 0 Then
                Get_BasePay_Amount = 0
            Else
                Get_BasePay_Amount = Format(CDbl(dTotal) * (CDbl(sDecimal(sPay.Replace("%", ""))) * 0.01), "##0.00")
            End If
        Else
            'flat
            Get_BasePay_Amount = sDecimal(sPay)
        End If
    End Function

    ''' <summary>
    ''' Picks the base-pay rate for a task and call type. Task text is upper-cased first, so
    ''' matching ignores case. Checks run in order: locksmith (0), account calls that are neither
    ''' tire nor pick, EDU pick or CDU, pick, trunk, tire (public or account), MDUTY, then core. TC
    ''' 0 uses the TC5 rate. When no case returns, the function returns 0.
    ''' </summary>
    Friend Shared Function Get_BasePay(ByRef xTech As Personnel.Personnel__Detail, sTask As String, NoAccount As Boolean, bTC As Byte, dTotal As Double) As Double
        Dim result As Double

        'Return Value
        sTask = sTask.ToUpper
        If Task_Is_Locksmith(sTask) Then
            result = 0
        Else
            ' Account calls go to the Account_TC rates even when the task is EDU, trunk or MDUTY.
            ' Only tire and pick tasks continue to their own rates. Example: "Edu.Pick" with an
            ' account and TC 2 becomes "EDU.PICK", skips this branch and uses EDU_Pick_TC2.
            If Not NoAccount And sTask.IndexOf("TIRE") = -1 And sTask.IndexOf("PICK") = -1 Then
                'account and not Tire, so Account Tire Pay
                Select Case bTC
                    Case 0
                        Return Get_BasePay_Amount(xTech.Payroll.Account_TC5, dTotal)
                    Case 1
                        Return Get_BasePay_Amount(xTech.Payroll.Account_TC1, dTotal)
                    Case 2
                        Return Get_BasePay_Amount(xTech.Payroll.Account_TC2, dTotal)
                    Case 3
                        Return Get_BasePay_Amount(xTech.Payroll.Account_TC3, dTotal)
                    Case 4
                        Return Get_BasePay_Amount(xTech.Payroll.Account_TC4, dTotal)
                    Case 5
                        Return Get_BasePay_Amount(xTech.Payroll.Account_TC5, dTotal)
                End Select
            End If
            ' An EDU task is treated as CDU unless it also contains PICK.
            If sTask.IndexOf("EDU") > -1 Then 'active to EDU Pick
                'Core Pick Pay, Public
                If sTask.IndexOf("PICK") > -1 Then
                    'pick
                    Select Case bTC
                        Case 0
                            Return Get_BasePay_Amount(xTech.Payroll.EDU_Pick_TC5, dTotal)
                        Case 1
                            Return Get_BasePay_Amount(xTech.Payroll.EDU_Pick_TC1, dTotal)
                        Case 2
                            Return Get_BasePay_Amount(xTech.Payroll.EDU_Pick_TC2, dTotal)
                        Case 3
                            Return Get_BasePay_Amount(xTech.Payroll.EDU_Pick_TC3, dTotal)
                        Case 4
                            Return Get_BasePay_Amount(xTech.Payroll.EDU_Pick_TC4, dTotal)
                        Case 5
                            Return Get_BasePay_Amount(xTech.Payroll.EDU_Pick_TC5, dTotal)
                    End Select
                Else
                    'CDU
                    Select Case bTC
                        Case 0
                            Return Get_BasePay_Amount(xTech.Payroll.EDU_CDU_TC5, dTotal)
                        Case 1
                            Return Get_BasePay_Amount(xTech.Payroll.EDU_CDU_TC1, dTotal)
                        Case 2
                            Return Get_BasePay_Amount(xTech.Payroll.EDU_CDU_TC2, dTotal)
                        Case 3
                            Return Get_BasePay_Amount(xTech.Payroll.EDU_CDU_TC3, dTotal)
                        Case 4
                            Return Get_BasePay_Amount(xTech.Payroll.EDU_CDU_TC4, dTotal)
                        Case 5
                            Return Get_BasePay_Amount(xTech.Payroll.EDU_CDU_TC5, dTotal)
                    End Select
                End If
            ElseIf sTask.IndexOf("PICK") > -1 Then
                'Core Pick Pay, Public
Pick:
                Select Case bTC
                    Case 0
                        Return Get_BasePay_Amount(xTech.Payroll.Pick_TC5, dTotal)
                    Case 1
                        Return Get_BasePay_Amount(xTech.Payroll.Pick_TC1, dTotal)
                    Case 2
                        Return Get_BasePay_Amount(xTech.Payroll.Pick_TC2, dTotal)
                    Case 3
                        Return Get_BasePay_Amount(xTech.Payroll.Pick_TC3, dTotal)
                    Case 4
                        Return Get_BasePay_Amount(xTech.Payroll.Pick_TC4, dTotal)
                    Case 5
                        Return Get_BasePay_Amount(xTech.Payroll.Pick_TC5, dTotal)
                End Select
            ElseIf sTask.IndexOf("TRUNK") > -1 Then
                ' Trunk calls use the single Pick rate, whatever the call type.
                Return Get_BasePay_Amount(xTech.Payroll.Pick, dTotal)
            ElseIf sTask.IndexOf("TIRE") > -1 Then 'active to TIRE
                'TIRE and None
                If NoAccount Then
                    'Core Tire Pay, Public
                    Select Case bTC
                        Case 0
                            Return Get_BasePay_Amount(xTech.Payroll.Core_Tire_TC5, dTotal)
                        Case 1
                            Return Get_BasePay_Amount(xTech.Payroll.Core_Tire_TC1, dTotal)
                        Case 2
                            Return Get_BasePay_Amount(xTech.Payroll.Core_Tire_TC2, dTotal)
                        Case 3
                            Return Get_BasePay_Amount(xTech.Payroll.Core_Tire_TC3, dTotal)
                        Case 4
                            Return Get_BasePay_Amount(xTech.Payroll.Core_Tire_TC4, dTotal)
                        Case 5
                            Return Get_BasePay_Amount(xTech.Payroll.Core_Tire_TC5, dTotal)
                    End Select
                Else
                    'Core Tire Pay, Account
                    Select Case bTC
                        Case 0
                            Return Get_BasePay_Amount(xTech.Payroll.Account_Tire_TC5, dTotal)
                        Case 1
                            Return Get_BasePay_Amount(xTech.Payroll.Account_Tire_TC1, dTotal)
                        Case 2
                            Return Get_BasePay_Amount(xTech.Payroll.Account_Tire_TC2, dTotal)
                        Case 3
                            Return Get_BasePay_Amount(xTech.Payroll.Account_Tire_TC3, dTotal)
                        Case 4
                            Return Get_BasePay_Amount(xTech.Payroll.Account_Tire_TC4, dTotal)
                        Case 5
                            Return Get_BasePay_Amount(xTech.Payroll.Account_Tire_TC5, dTotal)
                    End Select
                End If
            ElseIf sTask.IndexOf("MDUTY") > -1 Then
                'Medduty Pay, Public
                Select Case bTC
                    Case 0
                        Return Get_BasePay_Amount(xTech.Payroll.MedDuty_TC5, dTotal)
                    Case 1
                        Return Get_BasePay_Amount(xTech.Payroll.MedDuty_TC1, dTotal)
                    Case 2
                        Return Get_BasePay_Amount(xTech.Payroll.MedDuty_TC2, dTotal)
                    Case 3
                        Return Get_BasePay_Amount(xTech.Payroll.MedDuty_TC3, dTotal)
                    Case 4
                        Return Get_BasePay_Amount(xTech.Payroll.MedDuty_TC4, dTotal)
                    Case 5
                        Return Get_BasePay_Amount(xTech.Payroll.MedDuty_TC5, dTotal)
                End Select
            Else
                'Non Tire:

                'which compnensation plan?
                '#1
                'Tech Payable Pay, Public
                'Core Pay, Public
Core:
                Select Case bTC
                    Case 0
                        Return Get_BasePay_Amount(xTech.Payroll.Core_TC5, dTotal)
                    Case 1
                        Return Get_BasePay_Amount(xTech.Payroll.Core_TC1, dTotal)
                    Case 2
                        Return Get_BasePay_Amount(xTech.Payroll.Core_TC2, dTotal)
                    Case 3
                        Return Get_BasePay_Amount(xTech.Payroll.Core_TC3, dTotal)
                    Case 4
                        Return Get_BasePay_Amount(xTech.Payroll.Core_TC4, dTotal)
                    Case 5
                        Return Get_BasePay_Amount(xTech.Payroll.Core_TC5, dTotal)
                End Select
            End If
        End If
    End Function

    ''' <summary>
    ''' Sets Labor_Paid from the technician's Labor rate after subtracting the authorized
    ''' adjustments that affect gross. Example: Labor_Total 100 and one 10% adjustment on a Payment
    ''' of 150 leave 100 − 15 = 85; a "40%" labor rate gives 34.00. A negative result is raised to
    ''' 0.
    ''' </summary>
    Friend Shared Sub Refresh__Labor_Paid(ByRef w As ACall__Detail)
        Dim xTech As Personnel.Personnel__Detail = WelroTra.PRIRELOR.Personnel.Mgr.Get_Per(w.TechID)
        If IsNothing(xTech) Then Exit Sub

        'Amount Calculation is Payment or Labor
        '	Amount - Sum of the Price_TYPE_NONTAX Xenoparts, adjusted Auth_Adj if exist
        'Percent Calculation is always Invoiced or Labor here
        '	Amount Unaffected by Auth_Adj


        Dim Current As Auth_Adjustment__Detail
        Dim Auth_Adj_String As String = w.Auth_Adj
        Dim Result_Amount As Double = 0, xCalc As Double

        ' The loop ends only once Auth_Adj_String is empty, so each parse into Current has to use
        ' up part of the string.
        Do Until Auth_Adj_String = ""
            Current = New Auth_Adjustment__Detail
            Current.Decompile_Call(Auth_Adj_String)
            ' Adjustments that do not affect gross are read but add nothing to the deduction.
            If Current.Affect_Gross Then
                If Current.Amt_Percentage Then
                    ' A percentage is applied to the payment, to Labor_Total, or to labor plus
                    ' parts margin. Any other basis falls back to the payment.
                    If Current.Get_Based_On() = Auth_Adjustment__Detail.Based_On__Types.Amount_Invoiced Then
                        Result_Amount += (CMv(Current.Amount) * 0.01) * CDbl(w.Payment)
                    ElseIf Current.Get_Based_On() = Auth_Adjustment__Detail.Based_On__Types.Labor Then
                        Result_Amount += (CMv(Current.Amount) * 0.01) * CDbl(w.Labor_Total)
                    ElseIf Current.Get_Based_On() = Auth_Adjustment__Detail.Based_On__Types.Labor_Parts_CoG Then
                        xCalc = (CMv(Current.Amount) * 0.01) * CDbl(w.Labor_Total + (w.Parts - w.Cost_of_Goods))
                        ' A negative labor-plus-margin share is dropped to zero, so it cannot
                        ' raise the pay.
                        If xCalc < 0 Then xCalc = 0
                        Result_Amount += xCalc
                    Else
                        Result_Amount += (CMv(Current.Amount) * 0.01) * CDbl(w.Payment)
                    End If
                Else
                    Result_Amount += CMv(Current.Amount)
                End If
            End If
        Loop

        ' The deductions come off the labor total before the rate is applied, so a percentage rate
        ' is taken on the reduced amount.
        w.Labor_Paid = Get_BasePay_Amount(xTech.Payroll.Labor, CDbl(w.Labor_Total) - Result_Amount)
        If w.Labor_Paid < 0 Then w.Labor_Paid = 0
    End Sub

    ''' <summary>
    ''' Reports whether the rate Get_BasePay would likely use has no "%", meaning it is flat. The
    ''' order differs from Get_BasePay: EDU.CDU, then EDU.PICK, then PICK, then tire or non-tire
    ''' rates for public or account calls. A TC with no Case falls to the following checks. If none
    ''' returns, the default False comes back, and Calculate_Pay then treats the rate as a
    ''' percentage.
    ''' </summary>
    Friend Shared Function Get_IsFlat(ByRef xTech As Personnel.Personnel__Detail, sTask As String, bTC As Byte, IsAccount As Boolean) As Boolean
        'NOTE: IsAccount Determined by the fact there is an account
        'so it is NOT noAccount as was it in the beginning

        Dim result As Boolean
        sTask = sTask.ToUpper
        ' This test needs the exact upper-case text "EDU.CDU" with the dot, unlike Get_BasePay,
        ' which only looks for "EDU".
        If sTask.Contains("EDU.CDU") Then
            Select Case bTC
                Case 0
                    Return (xTech.Payroll.EDU_CDU_TC5.IndexOf("%") = -1)
                Case 1
                    Return (xTech.Payroll.EDU_CDU_TC1.IndexOf("%") = -1)
                Case 2
                    Return (xTech.Payroll.EDU_CDU_TC2.IndexOf("%") = -1)
                Case 3
                    Return (xTech.Payroll.EDU_CDU_TC3.IndexOf("%") = -1)
                Case 4
                    Return (xTech.Payroll.EDU_CDU_TC4.IndexOf("%") = -1)
                Case 5
                    Return (xTech.Payroll.EDU_CDU_TC5.IndexOf("%") = -1)
            End Select
        End If
        If sTask.Contains("EDU.PICK") Then
            Select Case bTC
                Case 0
                    Return (xTech.Payroll.EDU_Pick_TC5.IndexOf("%") = -1)
                Case 1
                    Return (xTech.Payroll.EDU_Pick_TC1.IndexOf("%") = -1)
                Case 2
                    Return (xTech.Payroll.EDU_Pick_TC2.IndexOf("%") = -1)
                Case 3
                    Return (xTech.Payroll.EDU_Pick_TC3.IndexOf("%") = -1)
                Case 4
                    Return (xTech.Payroll.EDU_Pick_TC4.IndexOf("%") = -1)
                Case 5
                    Return (xTech.Payroll.EDU_Pick_TC5.IndexOf("%") = -1)
            End Select
        End If
        ' Pick tasks are checked before the account test, so public and account pick calls read
        ' the same Pick_TC rates.
        If sTask.IndexOf("PICK") > -1 Then
            Select Case bTC
                Case 0
                    Return (xTech.Payroll.Pick_TC5.IndexOf("%") = -1)
                Case 1
                    Return (xTech.Payroll.Pick_TC1.IndexOf("%") = -1)
                Case 2
                    Return (xTech.Payroll.Pick_TC2.IndexOf("%") = -1)
                Case 3
                    Return (xTech.Payroll.Pick_TC3.IndexOf("%") = -1)
                Case 4
                    Return (xTech.Payroll.Pick_TC4.IndexOf("%") = -1)
            End Select
        End If
        ' IsAccount is true when the call has an account, so this branch is the public (core)
        ' side.
        If Not IsAccount Then
            'Core Pay
            If sTask.IndexOf("TIRE") > -1 Then
                Select Case bTC
                    Case 0
                        Return (xTech.Payroll.Core_Tire_TC5.IndexOf("%") = -1)
                    Case 1
                        Return (xTech.Payroll.Core_Tire_TC1.IndexOf("%") = -1)
                    Case 2
                        Return (xTech.Payroll.Core_Tire_TC2.IndexOf("%") = -1)
                    Case 3
                        Return (xTech.Payroll.Core_Tire_TC3.IndexOf("%") = -1)
                    Case 4
                        Return (xTech.Payroll.Core_Tire_TC4.IndexOf("%") = -1)
                End Select
            End If
            'NON TIRE
            Select Case bTC
                Case 0
                    Return (xTech.Payroll.Core_TC5.IndexOf("%") = -1)
                Case 1
                    Return (xTech.Payroll.Core_TC1.IndexOf("%") = -1)
                Case 2
                    Return (xTech.Payroll.Core_TC2.IndexOf("%") = -1)
                Case 3
                    Return (xTech.Payroll.Core_TC3.IndexOf("%") = -1)
                Case 4
                    Return (xTech.Payroll.Core_TC4.IndexOf("%") = -1)
            End Select
        Else
            'Account Pay
            If sTask.IndexOf("TIRE") > -1 Then
                Select Case bTC
                    Case 0
                        Return (xTech.Payroll.Account_Tire_TC5.IndexOf("%") = -1)
                    Case 1
                        Return (xTech.Payroll.Account_Tire_TC1.IndexOf("%") = -1)
                    Case 2
                        Return (xTech.Payroll.Account_Tire_TC2.IndexOf("%") = -1)
                    Case 3
                        Return (xTech.Payroll.Account_Tire_TC3.IndexOf("%") = -1)
                    Case 4
                        Return (xTech.Payroll.Account_Tire_TC4.IndexOf("%") = -1)
                End Select
            End If
            'NON TIRE
            Select Case bTC
                Case 0
                    Return (xTech.Payroll.Account_TC5.IndexOf("%") = -1)
                Case 1
                    Return (xTech.Payroll.Account_TC1.IndexOf("%") = -1)
                Case 2
                    Return (xTech.Payroll.Account_TC2.IndexOf("%") = -1)
                Case 3
                    Return (xTech.Payroll.Account_TC3.IndexOf("%") = -1)
                Case 4
                    Return (xTech.Payroll.Account_TC4.IndexOf("%") = -1)
            End Select
        End If

        Return result
    End Function

    Friend Shared Sub Shift_Tax(selected_Call As ACall__Detail)

        'Before anything is done, shift tax out to get accurate numbers
        'if tax is zero and taxed field is filled, move it back out to taxed
        With selected_Call
            ' Runs only when nothing is taxed and no non-tax amounts are set yet. Any taxable
            ' labor, parts or surcharge is then moved to its non-tax field. Example: Labor 60,
            ' Parts 0, Tax 0 become Labor__Non_Tax 60 and Labor 0.
            If .Tax = 0 AndAlso .Charged_Surcharge__Non_Tax = 0 AndAlso .Labor__Non_Tax = 0 AndAlso .Parts__Non_Tax = 0 Then
                If .Labor > 0 Or .Parts > 0 Or .Charged_Surcharge > 0 Then
                    .Labor__Non_Tax = .Labor
                    .Labor = 0
                    .Parts__Non_Tax = .Parts
                    .Parts = 0
                    .Charged_Surcharge__Non_Tax = .Charged_Surcharge
                    .Charged_Surcharge = 0
                End If
            End If
        End With
    End Sub

#Region "Formula Calculations"
    ''' <summary>
    ''' Gross pay is the sum of the base, OOA, holiday, labor, parts, additional and adjustment
    ''' amounts, floored at zero. Example: BasePay 40, Labor_Paid 30 and Pay_Adj_Amount −100 sum to
    ''' −30 and give 0.
    ''' </summary>
    Friend Shared Function Get_Gross(ByRef w As ACall__Detail) As Double
        Dim result As Double = CDbl(w.BasePay)
        result += CDbl(w.OOA_Paid)
        result += CDbl(w.HolHaz_Paid)
        result += CDbl(w.Labor_Paid)
        result += CDbl(w.Parts_Paid)
        result += CDbl(w.Additional_Pay)
        result += CDbl(w.Pay_Adj_Amount)
        If result < 0 Then result = 0
        Return result
    End Function
#End Region

#Region "Tax Reversal"
    ''' <summary>
    ''' Splits a total that already includes tax. A blank call carries the total as cash payment and
    ''' is rolled with everything taxable at the given rate. The pre-tax part is read back from
    ''' Labor and the tax from Tax.
    ''' </summary>
    Friend Shared Sub get_Tax_Amount_From_EverythingIncludedTotal(totalamount As Decimal, taxrate As Decimal, ByRef Amount_Minus_Tax As Decimal, ByRef Amount_Tax As Decimal)
        Dim xTax As New Taxes.Tax_Detail
        xTax.Rate = taxrate
        Dim w As New ACall__Detail
        w.Payment_Cash = totalamount
        w.Tax = 0
        Roll_LaborT(w, TAX.Tax_Types.Tax_Everything, Nothing, xTax)

        Amount_Minus_Tax = w.Labor
        Amount_Tax = w.Tax
    End Sub

    Friend Shared Sub get_Tax_Amount(amount_without_Tax As Decimal, taxrate As Decimal, ByRef Amount_Tax As Decimal)
        Dim xTax As New Taxes.Tax_Detail
        xTax.Rate = taxrate
        Dim w As New ACall__Detail
        'determine estimated tax
        w.Tax = amount_without_Tax * (taxrate * 0.01)
        w.Payment_Cash = w.Tax + amount_without_Tax
        w.Labor = 0 'used to avoid High Tax error message (was 20 percent)
        Roll_LaborT(w, TAX.Tax_Types.Tax_Everything, Nothing, xTax)

        Amount_Tax = w.Tax
    End Sub

    ''' <summary>
    ''' Same labor and tax split as Roll_Labor, but the tax style comes from the caller, not the
    ''' location. A tax record passed in skips the tax-area lookup. Errors are logged and swallowed,
    ''' leaving Labor and Tax unchanged.
    ''' </summary>
    Friend Shared Sub Roll_LaborT(ByRef w As ACall__Detail, Tax_Style As TAX.Tax_Types, Optional l As Location.Location__Detail = Nothing, Optional t As Taxes.Tax_Detail = Nothing)

        Try
            'refresh the Tax applied to this w
            'If no t provided, will lookup and use t.
            If IsNothing(l) Then
                l = Location.Locations.Get_Location(w.Loc_ID)
            End If
            ' Stops only when there is no location, no tax area and no tax record at all. A
            ' supplied tax record is enough to continue.
            If IsNothing(l) AndAlso String.IsNullOrEmpty(w.Tax_Area) AndAlso IsNothing(t) Then Exit Sub
            If IsNothing(t) AndAlso Not IsNothing(l) Then
                t = l.Tax_Areas__Get(w.Tax_Area__to_String)
            End If
            If IsNothing(t) Then Exit Sub


            ' The stored rate is a percentage, so 8.25 becomes a multiplier of 0.0825.
            Dim Tax_Rate As Decimal = CDbl(t.Rate) * 0.01

            ' With style value 0 and no parts, labor and tax are left as they are.
            If Tax_Style = 0 Then
                If w.Parts = 0 Then Exit Sub
            End If

            Dim Hold1 As Decimal = w.Invoiced
            Dim Hold2 As Decimal = w.Payment
            Dim Hold3 As Decimal = w.Tax
            ' Starts from the call's current tax. Labor is derived as the payment minus that tax
            ' and minus the non-labor amounts.
            Dim Hold4 As Decimal = Roll_Labor__Cal(Hold3, w)
            Dim Too_Much_Labor As Decimal
            Dim NeedOne As New Boolean
            NeedOne = False
            If Tax_Style = TAX.Tax_Types.Tax_Only_Parts Then
                ' Parts-only style taxes just the parts. Labor is whatever the payment leaves
                ' after that tax and the non-labor amounts.
                Hold3 = Figure_TaxV(w.Parts, Tax_Rate)
                Hold3 = Math.Round(Hold3, 2, MidpointRounding.AwayFromZero)
                Hold4 = Roll_Labor__Cal(Hold3, w)
                Hold4 = Math.Round(Hold4, 2, MidpointRounding.AwayFromZero)
            ElseIf (Tax_Style = TAX.Tax_Types.Tax_Nothing) Then
                Hold3 = 0
                Hold4 = Roll_Labor__Cal(0, w)
                Hold4 = Math.Round(Hold4, 2, MidpointRounding.AwayFromZero)
            Else
                'lets go till we get it right
                Dim loops As Integer = 0
                ' Each pass recomputes labor from the current tax guess, then tax from that labor,
                ' parts and surcharge. It stops when payment minus (tax + labor + Invoiced) rounds
                ' to zero, or after 100 passes.
                While (True)
                    loops += 1
                    If loops > 100 Then Exit While 'runaway train.  that tax calculator will not run away...no more.
                    'lets cycle 100 times, giving it LOTS of change, 
                    '99.99 of change, or Negative 99.99 Change to get it just right with Next Cycle
                    'Labor Full - Amount Without Tax = Labor Untaxed
                    Hold4 = Roll_Labor__Cal(Hold3, w)
                    Hold4 = Math.Round(Hold4, 2, MidpointRounding.AwayFromZero)
                    'Based on This Value for Labor, Tax at gross value of Parts + C_Surcharge + Labor
                    Hold3 = Figure_TaxV(Hold4, w.Parts, w.Charged_Surcharge, Tax_Rate)
                    Hold3 = Math.Round(Hold3, 2, MidpointRounding.AwayFromZero)
                    'Math Curiousity, or More Likely Tax Situation:
                    'Starting Totals a - Costs db
                    Too_Much_Labor = Hold2 - (Hold3 + Hold4 + Hold1)
                    Too_Much_Labor = Math.Round(Too_Much_Labor, 2, MidpointRounding.AwayFromZero)
                    If Too_Much_Labor = 0 Then Exit While
                    ' A one-cent gap is allowed once. If it comes up again, the cent is added to
                    ' the tax and the loop stops. Negative gaps simply keep iterating.
                    If CDbl(Too_Much_Labor) = 0.01 Then
                        If NeedOne Then
                            Hold3 = Hold3 + 0.01
                            Exit While
                        Else
                            NeedOne = True
                        End If
                    End If
                End While
            End If

            ' The last values are written even when the loop ran out of passes without balancing.
            w.Labor = Hold4
            w.Tax = Hold3
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Roll_LaborT", FILE_TAG, True)
        End Try
    End Sub
    ''' <summary>
    ''' Same split as Roll_LaborT, but the tax style comes from the call's location unless
    ''' Tax_Everything_Forced overrides it. Unlike Roll_LaborT, this needs both a location and a tax
    ''' area, and it has no exception handling.
    ''' </summary>
    Friend Shared Sub Roll_Labor(ByRef w As ACall__Detail, Optional l As Location.Location__Detail = Nothing, Optional t As Taxes.Tax_Detail = Nothing, Optional Tax_Everything_Forced As Boolean = False)
        'refresh the Tax applied to this w
        'Tax_Everything_Forced used for the tax checker, grrrr
        'If no t provided, will lookup and use t.
        If IsNothing(l) Then
            l = Location.Locations.Get_Location(w.Loc_ID)
        End If
        If IsNothing(l) OrElse String.IsNullOrEmpty(w.Tax_Area) Then Exit Sub
        If IsNothing(t) Then
            t = l.Tax_Areas__Get(w.Tax_Area__to_String)
        End If
        If IsNothing(t) Then Exit Sub

        ' Forcing applies Tax_Everything whatever style the location has.
        Dim Tax_Style As TAX.Tax_Types = l.Tax_Style
        If Tax_Everything_Forced Then
            Tax_Style = WelroTra.PRIRELOR.TAX.Tax_Types.Tax_Everything
        End If

        Dim Tax_Rate As Decimal = CDbl(t.Rate) * 0.01

        If Tax_Style = 0 Then
            If w.Parts = 0 Then Exit Sub
        End If

        Dim Hold1 As Decimal = w.Invoiced
        Dim Hold2 As Decimal = w.Payment
        Dim Hold3 As Decimal = w.Tax
        Dim Hold4 As Decimal = Roll_Labor__Cal(Hold3, w)
        Dim Too_Much_Labor As Decimal
        Dim NeedOne As New Boolean
        NeedOne = False
        If Tax_Style = TAX.Tax_Types.Tax_Only_Parts Then
            Hold3 = Figure_TaxV(w.Parts, Tax_Rate)
            Hold3 = Math.Round(Hold3, 2, MidpointRounding.AwayFromZero)
            Hold4 = Roll_Labor__Cal(Hold3, w)
            Hold4 = Math.Round(Hold4, 2, MidpointRounding.AwayFromZero)
        ElseIf (Tax_Style = TAX.Tax_Types.Tax_Nothing) Then
            Hold3 = 0
            Hold4 = Roll_Labor__Cal(0, w)
            Hold4 = Math.Round(Hold4, 2, MidpointRounding.AwayFromZero)
        Else
            'lets go till we get it right
            Dim loops As Integer = 0
            While (True)
                loops += 1
                If loops > 100 Then Exit While 'runaway train.  that tax calculator will not run away...no more.
                'lets cycle 100 times, giving it LOTS of change, 
                '99.99 of change, or Negative 99.99 Change to get it just right with Next Cycle
                'Labor Full - Amount Without Tax = Labor Untaxed
                Hold4 = Roll_Labor__Cal(Hold3, w)
                Hold4 = Math.Round(Hold4, 2, MidpointRounding.AwayFromZero)
                'Based on This Value for Labor, Tax at gross value of Parts + C_Surcharge + Labor
                Hold3 = Figure_TaxV(Hold4, w.Parts, w.Charged_Surcharge, Tax_Rate)
                Hold3 = Math.Round(Hold3, 2, MidpointRounding.AwayFromZero)
                'Math Curiousity, or More Likely Tax Situation:
                'Starting Totals a - Costs db
                Too_Much_Labor = Hold2 - (Hold3 + Hold4 + Hold1)
                Too_Much_Labor = Math.Round(Too_Much_Labor, 2, MidpointRounding.AwayFromZero)
                If Too_Much_Labor = 0 Then Exit While
                If CDbl(Too_Much_Labor) = 0.01 Then
                    If NeedOne Then
                        Hold3 = Hold3 + 0.01
                        Exit While
                    Else
                        NeedOne = True
                    End If
                End If
            End While
        End If

        w.Labor = Hold4
        w.Tax = Hold3

    End Sub
    ''' <summary>
    ''' Labor is what remains of the payment after the tax guess, total parts, non-taxed labor and
    ''' total surcharge. Example: Payment 200, tax 10, Parts_Total 50, non-tax labor 0 and surcharge
    ''' 15 leave 125.
    ''' </summary>
    Private Shared Function Roll_Labor__Cal(dTax As Decimal, ByRef w As ACall__Detail) As Decimal
        Dim t As Decimal
        t = 0
        t += w.Parts_Total
        t += w.Labor__Non_Tax
        t += w.Surcharge_Total
        'Payment is the Money In (5/16/13)
        'w.Payment is Not MONEY IN, it is Gross Pay (As of 6/22/13), calculated from Payment(Money IN) - OOA Amount - HolHaz Amount - Additional Pay - etc..
        'w.Payment IS Money In still
        'So this formula works, but won't be the same for mass... 
        'but we now have already a function, Roll_Labor__Call.... so it's consistant, different values is all
        'W.Check is Money in with Tip ' See I was right !!  5/31/2013
        Return w.Payment - dTax - t
    End Function
    ''' <summary>
    ''' The rate must already be a fraction, not a percentage. Example: labor 100, parts 50 and
    ''' surcharge 10 at 0.07 give 11.20.
    ''' </summary>
    Private Shared Function Figure_TaxV(dLabor_Taxable As Decimal, dParts_Taxable As Decimal, dSurcharge_Taxable As Decimal, Selected_Tax_Rate As Decimal) As Decimal
        Dim Total As Decimal
        '5/31/2013
        Total = 0
        Total += dLabor_Taxable
        Total += dParts_Taxable
        Total += dSurcharge_Taxable
        Return Selected_Tax_Rate * Total
    End Function
    ''' <summary>
    ''' Parts-only tax for the Tax_Only_Parts style, such as parts 80 at 0.05 giving 4.00.
    ''' </summary>
    Private Shared Function Figure_TaxV(dParts_Taxable As Decimal, Selected_Tax_Rate As Decimal) As Decimal
        Dim Total As Decimal
        Total = 0
        Total += dParts_Taxable
        Return Selected_Tax_Rate * Total
    End Function
#End Region

End Class
End Namespace
