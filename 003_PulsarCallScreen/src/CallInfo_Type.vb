''' <summary>
''' Types of info a user can modify in a call.
''' </summary>
Public Enum CallInfo_Type As Integer
    ''' <summary>
    ''' Date_ETA, Date_Completed and Timer (2, 3 and 16) are the ones 004's call sorter uses. Every
    ''' member has an explicit number, so reordering members does not change any value.
    ''' </summary>
    Customer_Name = 0
    Date_Dispatched = 1
    Date_ETA = 2
    Date_Completed = 3
    Invoice_Number = 4
    Dispatcher_Closed = 5
    Customer_Address = 6
    Cancel_Reason = 7
    Extra_Notes = 8
    Customer_Cross = 9
    Business = 10
    Meet_At = 11
    Phone_CallBack = 12
    Phone_CallerID = 13
    Location = 14
    Area = 15
    Timer = 16
    Task = 17
    Tech_Direct = 18
    Car_Year = 19
    Car_Make = 20
    Car_Model = 21
    Status = 22
    Price_Quoted = 23
    Account_Name = 24
    Account_Mem = 25
    Account_PO = 26
    Referral = 27
    Billed = 28

End Enum
