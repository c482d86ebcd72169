Public Structure strucCallInfo
    Public Cus_Name As String
    Public Call_ID As Long
    Public Call_ID_Tracker As Long
    Public Loc As String ' Permanent Client ID
    Public LocCity As String
    Public Address As String
    Public Add_Cross As String
    Public MeetAt As String
    Public Task As String
    ''' <summary>
    ''' Backing field for Tech_Direct; assigning it directly skips the lookup, so Tech_Displayed_ID
    ''' keeps its old value.
    ''' </summary>
    Public Tech_Direct_ As String
    Public Property Tech_Direct() As String
        Set(ByVal value As String)
            Tech_Direct_ = value
            ' i is declared outside the loop so it can be tested after the loop ends; if nothing
            ' matches, i finishes at the upper bound plus one.
            Dim i As Integer
            ' The search starts at index 1, so Personnel(0) is never considered.
            For i = 1 To Personnel.GetUpperBound(0)
                ' Entries with an empty ID are skipped, so an empty value never matches and falls
                ' through to the fallback.
                If Personnel(i).ID = "" Then Continue For
                If Personnel(i).ID = value Then Exit For
            Next
            ' This is true only when Exit For fired on a match. With an upper bound of 0 the loop
            ' never runs, i stays 1, and the fallback is used.
            If Not i > Personnel.GetUpperBound(0) Then
                If My_Settings.View_Tech_Names Then
                    If Personnel(i).Call_Sign <> "" Then
                        Tech_Displayed_ID = Personnel(i).Call_Sign
                    Else
                        ' A 9-character Per_Name such as "ABCDEFGHI" is shown as "ABCDEF".
                        If Personnel(i).Per_Name.Length > 6 Then
                            Tech_Displayed_ID = Personnel(i).Per_Name.Substring(0, 6)
                        Else
                            Tech_Displayed_ID = Personnel(i).Per_Name
                        End If
                    End If
                Else
                    Tech_Displayed_ID = Personnel(i).Displayed_ID
                End If
            Else
                ' An unknown or empty technician ID is displayed exactly as given.
                Tech_Displayed_ID = Tech_Direct_
            End If
        End Set
        Get
            Return Tech_Direct_
        End Get
    End Property
    Public Tech_Displayed_ID As String
    Public Status As Call_Status
    Public Dispatched_By As String
    Public Dispatched_By_Length As Long
    Public Car_Year As Integer
    Public Car_Make As String
    Public Car_Model As String
    Public Car_Color As String
    Public Price_Quoted As Double
    Public Price_Info As String
    Public Phone_CallBack As String
    Public Phone_CallID As String
    Public Extra_Notes As String
    Public StatusDate As strucSTime
    Public StatusGMTDate As strucSTime
    Public RCName As String
    Public RCMem As String
    Public RCPO As String
    Public Referral As String
    Public Business As String
    Public Price_ADJ As Integer
    Public Discount As Byte
    Public TC As Byte
    Public OOA As Double
    Public HoliHaz As Double
    Public Tax As Double
    Public GOA_Amt As Double
    Public Cancelled As Boolean
    Public GPS_Lon As Double
    Public GPS_Lat As Double
    Public ETA_Given As String
    Public ETA_Update As String
    Public Mark_NO_Responce As Boolean
    Public Scheduled_Date As Date
    Public Call_ID_New As String
    Public Quote_Breakdown As String
    Public Customer_ZipCode As String
    Public Selected_Zone As String
    Public ETA_Req_Count As Integer
    Public Call_Type As String
    Public Schedule__Active As Boolean
    Public Schedule__Time As Date
    Public Task_ID As String
    Public National_Account As Boolean
    Public RCID As Long
    Public Sendout_Info As String
    Public Email_Address As String
    Public Fax_URL As String
    Public Message_LastIn As String
    Public Message_LastOut As String
    Public Message_Alert As Boolean
    Public InvoiceNum As Long
    Public Cancel_Reason As String
    Public Disp_Closed As String
    Public EventLog As String
    Public ReSent As Byte
    Public ETA_Reminder As Boolean
    Public Billed As Billing_Types
    Public Veh_Vin As String
    Public Reminder_5Min As Date
    Public Dispatched_Center As String
    Public Parts As String
    Public Work_Time As Integer
    Public Mileage As String

    ''' <summary>
    ''' Decoding begins with the part of sCallInfo that Cut returns for the outer marker, then reads
    ''' every field from that part with sSep.
    ''' </summary>
    Public Sub DeCompile_2(ByRef sCallInfo As String)
        Dim sIn As String
        Dim sSep As String = "{cYk"
        sIn = Cut(sCallInfo, "%L,r/")
        ' The first field is read only to move past it; its value is not kept.
        Dim sCrap As String = Cut(sIn, sSep)
        Cus_Name = Cut(sIn, sSep)
        Phone_CallBack = Cut(sIn, sSep)
        Phone_CallID = Cut(sIn, sSep)
        Add_Cross = Cut(sIn, sSep)
        Address = Cut(sIn, sSep)
        Business = Cut(sIn, sSep)
        Call_ID = Cut(sIn, sSep)
        MeetAt = Cut(sIn, sSep)
        Car_Color = Cut(sIn, sSep)
        Car_Make = Cut(sIn, sSep)
        Car_Model = Cut(sIn, sSep)
        ' Val reads leading digits and yields 0 for text without any, so "12ab" gives 12.
        Car_Year = Val(Cut(sIn, sSep))
        Dispatched_By = Cut(sIn, sSep)
        ' Fields like this one use implicit string conversion, so non-numeric text throws here,
        ' and values too large for a Byte field, such as Discount, overflow.
        Dispatched_By_Length = Cut(sIn, sSep)
        Price_Info = Cut(sIn, sSep)
        Price_Quoted = Cut(sIn, sSep)
        Price_ADJ = Cut(sIn, sSep)
        Extra_Notes = Cut(sIn, sSep)
        Status = Val(Cut(sIn, sSep))
        Task = Cut(sIn, sSep)
        Loc = Cut(sIn, sSep)
        LocCity = Cut(sIn, sSep)
        RCMem = Cut(sIn, sSep)
        RCName = Cut(sIn, sSep)
        RCPO = Cut(sIn, sSep)
        Referral = Cut(sIn, sSep)
        StatusDate.Arrived = Cut(sIn, sSep)
        StatusDate.CompleteJob = Cut(sIn, sSep)
        StatusDate.Dispatched = Cut(sIn, sSep)
        StatusDate.Enroute = Cut(sIn, sSep)
        StatusDate.JobAccepted = Cut(sIn, sSep)
        Discount = Cut(sIn, sSep)
        TC = Cut(sIn, sSep)
        OOA = Cut(sIn, sSep)
        HoliHaz = Cut(sIn, sSep)
        Tax = Cut(sIn, sSep)
        ' This assigns through the property, not the field, so Personnel is searched during
        ' decoding.
        Tech_Direct = Cut(sIn, sSep)
        GOA_Amt = Cut(sIn, sSep)
        Cancelled = Cut(sIn, sSep)
        GPS_Lat = Cut(sIn, sSep)
        GPS_Lon = Cut(sIn, sSep)
        ETA_Given = Cut(sIn, sSep)
        ETA_Update = Cut(sIn, sSep)
        Mark_NO_Responce = Cut(sIn, sSep)
        Scheduled_Date = Cut(sIn, sSep)
        Call_ID_New = Cut(sIn, sSep)
        Quote_Breakdown = Cut(sIn, sSep)
        Customer_ZipCode = Cut(sIn, sSep)
        Selected_Zone = Cut(sIn, sSep)
        ETA_Req_Count = Cut(sIn, sSep)
        Call_Type = Cut(sIn, sSep)
        Schedule__Active = Cut(sIn, sSep)
        Dim sTemp As String
        sTemp = Cut(sIn, sSep)
        ' A value that is not a valid date is replaced by the current time.
        Schedule__Time = IIf(IsDate(sTemp), sTemp, Now)
        Task_ID = Cut(sIn, sSep)
        National_Account = sBool(Cut(sIn, sSep))
        RCID = Gen.Gen.sLong(Cut(sIn, sSep))
        Sendout_Info = Cut(sIn, sSep)
        Call_ID_Tracker = sLong(Cut(sIn, sSep))
        Email_Address = Cut(sIn, sSep)
        Fax_URL = Cut(sIn, sSep)
        StatusGMTDate.Arrived = sDate(Cut(sIn, sSep))
        StatusGMTDate.Dispatched = sDate(Cut(sIn, sSep))
        StatusGMTDate.Enroute = sDate(Cut(sIn, sSep))
        StatusGMTDate.JobAccepted = sDate(Cut(sIn, sSep))
    End Sub

End Structure
