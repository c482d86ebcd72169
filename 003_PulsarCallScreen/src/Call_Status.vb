''' <summary>
''' Call status index reference
''' </summary>
Public Enum Call_Status As Byte
    ''' <summary>
    ''' Call is looking for a tow
    ''' </summary>
    Dispatched = 0
    ''' <summary>
    ''' Request was accepted and was telling the customer it might be a few.
    ''' </summary>
    Accepted = 1
    ''' <summary>
    ''' The truck has left and is on his way.
    ''' </summary>
    Enroute = 2
    ''' <summary>
    ''' The tow truck has arrived.
    ''' </summary>
    On_Site = 3
    ''' <summary>
    ''' The call has been completed.
    ''' </summary>
    Completed = 4
    ''' <summary>
    ''' The call has been canceled.
    ''' </summary>
    Canceled = 5
    ''' <summary>
    ''' Gone without being paid for services rendered.
    ''' </summary>
    GOA = 6
    ''' <summary>
    ''' The call is done, voided.
    ''' </summary>
    Void = 7
    ''' <summary>
    ''' The customer is coming or it is for pricing only.
    ''' </summary>
    Quote = 8
    ''' <summary>
    ''' Show calls stamped no pay.
    ''' </summary>
    NO_Pay = 9
    ''' <summary>
    ''' GOA and NO_Pay
    ''' </summary>
    GOA_NO_Pay = 10
    ''' <summary>
    ''' We charge a fee for canceled calls, if customer decides to pay.
    ''' </summary>
    Repair_Fee = 11

    Message = 12

    Scheduled = 13

    Call_Req = 14

    Direct = 15

    ''' <summary>
    ''' Values 004_WelroTra uses. Gone_On_Arrival, Voided and Nav are other names for GOA, Void and
    ''' Navigate. Direct_OLD is 18, the number 004's Gen.GetStatus reads as "Direct"; 20 and 21,
    ''' which it reads as "Scheduled" and "Call Req", are left free.
    ''' </summary>
    Gone_On_Arrival = 6
    Voided = 7
    Scheduled_Dispatched = 16
    Approaching = 17
    Direct_OLD = 18
    Pending = 19
    Waiting_on_Parts = 22
    Waiting_to_Schedule = 23
    Site_Visit_Required = 24
    Sheduled_B4_Dispatch = 25
    Dispatching = 26
    Nav = 30

    ''' <summary>
    ''' Navigate is set apart at 30; 20, 21 and 27 to 29 stay unused.
    ''' </summary>
    Navigate = 30
End Enum
