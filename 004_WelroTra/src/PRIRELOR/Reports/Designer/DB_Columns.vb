' Holds one record as 120 public String auto-properties, with no methods, no explicit constructor
' and no validation. Each property starts as Nothing and keeps whatever text a caller assigns, so
' the properties can be set or read in any order and nothing links one value to another. Any
' typing, parsing or checking of the values is left to the code that fills or reads an instance.
Namespace PRIRELOR.Reports.Designer
''' <summary>
''' Mutable, with only the implicit parameterless constructor, and it compares by reference because
''' Equals is not overridden, so two instances with identical text are still unequal.
''' </summary>
Public Class DB_Columns
    Public Property AutoNum As String
    Public Property Call_UID As String
    Public Property Call_ID As String
    Public Property Location As String
    Public Property Loc_ID As String
    Public Property Dispatched_By As String
    Public Property Dispatched_Closed As String
    Public Property Status As String
    Public Property Call_Length As String
    ''' <summary>
    ''' Date-time values here and in the GMT_ properties are plain text. Comparing them as strings
    ''' is ordinal, not chronological, so "10" sorts before "9" unless callers convert them first.
    ''' </summary>
    Public Property DT_Dispatched As String
    Public Property DT_Direct As String
    Public Property DT_Enroute As String
    Public Property DT_Arrived As String
    Public Property DT_Completed As String
    Public Property Tech_Assigned As String
    Public Property TimeCode As String
    Public Property Updated_New As String
    ''' <summary>
    ''' Numeric-looking values such as this one are stored as text, so totals need parsing first. An
    ''' empty string and Nothing stay distinct because no default is applied.
    ''' </summary>
    Public Property Mileage As String
    Public Property Call_ID_New As String
    Public Property Remote_Handled As String
    Public Property Dispatched_Center As String
    Public Property Quote_Breakdown As String
    ''' <summary>
    ''' Money amounts are strings too, so no rounding or currency formatting happens on assignment.
    ''' </summary>
    Public Property Price_Quoted As String
    Public Property ETA_Given As String
    Public Property Call_Type As String
    Public Property ClosedCall_Status As String
    Public Property Work_Time As String
    Public Property GMT_Stamp As String
    Public Property Dispatched_By_ID As String
    ''' <summary>
    ''' Names are kept exactly as declared, because renaming a property changes the public member
    ''' that other code refers to by name.
    ''' </summary>
    Public Property Disaptched_Closed_ID As String
    Public Property Auto_ID_OLD As String
    Public Property DT_Changed As String
    Public Property GMT_Dispatched As String
    Public Property GMT_Direct As String
    Public Property GMT_Enroute As String
    Public Property GMT_Arrived As String
    Public Property GMT_Completed As String
    ''' <summary>
    ''' The double underscores belong to the property names and must match wherever these names are
    ''' used.
    ''' </summary>
    Public Property Billed__Cen As String
    Public Property Billed__Acc As String
    Public Property Billed__Hou As String
    Public Property Payroll_Date As String
    Public Property Is_3M As String
    Public Property Parent_Call As String
    Public Property Attached_Forms As String
    Public Property Email_Address As String
    Public Property Customer_Zone As String
    Public Property Customer_ZipCode As String
    Public Property Referral As String
    Public Property Customer_Name As String
    Public Property Customer_Add As String
    Public Property Customer_Cross As String
    Public Property Customer_Bus As String
    Public Property Customer_CallBack As String
    Public Property Customer_CallerID As String
    Public Property Cancel_Notes As String
    ''' <summary>
    ''' Coordinates are text, so converting them to numbers depends on the decimal separator of the
    ''' culture used when parsing.
    ''' </summary>
    Public Property GPS_Lon As String
    Public Property GPS_Lat As String
    Public Property Car_Year As String
    Public Property Car_Make As String
    Public Property Car_Model As String
    Public Property Car_Color As String
    Public Property Sub_Area As String
    Public Property Task As String
    Public Property Extra_Info As String
    Public Property Veh_Location As String
    Public Property Car_Vin As String
    Public Property Car_Miles As String
    Public Property Charge_Type As String
    Public Property Auth_Adj As String
    Public Property Price_Altered As String
    Public Property Price_Adj As String
    Public Property Discount_Used As String
    Public Property Pay_Adj_Amount As String
    Public Property Pay_Adj_Type As String
    Public Property Pay_Surcharge As String
    Public Property Parts_Ex As String
    Public Property Applied_Tax As String
    Public Property Billed As String
    Public Property Process_Status As String
    Public Property Cost_of_Goods As String
    Public Property Payroll_Notes As String
    Public Property Account_ID As String
    Public Property Account_Name As String
    Public Property Account_Mem_temp As String
    Public Property Account_PO_temp As String
    Public Property A_Billing As String
    Public Property Account_Payments As String
    Public Property Account_Collected As String
    Public Property Tech_Paid_Holiday_Haz As String
    Public Property Tech_Paid_OOA As String
    Public Property Tech_Paid_Gross As String
    Public Property Tech_Paid_BasePay As String
    Public Property Tech_Paid_Labor As String
    ''' <summary>
    ''' Independent of Account_Mem_temp and Account_PO_temp above, since assigning one property
    ''' never updates another.
    ''' </summary>
    Public Property Account_Mem As String
    Public Property Account_PO As String
    Public Property Account_Paid As String
    Public Property Account_Amt As String
    Public Property Account_Ref As String
    Public Property Collected_Cash As String
    Public Property Collected_Check As String
    Public Property Collected_CC As String
    Public Property Collected_Account As String
    Public Property Collected_Type As String
    Public Property Collected_Tax As String
    Public Property Collected_Holiday_Haz As String
    Public Property Collected_OOA As String
    Public Property Charged_Labor As String
    Public Property Charged_Parts As String
    Public Property Invoice_Number As String
    Public Property Tech_Paid_Parts As String
    Public Property Charged_Surcharge As String
    Public Property Charged_Parts__Non_Tax As String
    Public Property Charged_Labor__Non_Tax As String
    Public Property Account_Notes As String
    Public Property Tax_Area As String
    Public Property Charged_Surcharge__Non_Tax As String
    Public Property Task_ID As String
    Public Property Labor_Breakdown_Items As String
    Public Property Tags As String
    ''' <summary>
    ''' Tags and Indexed_Data are single strings, and any structure inside them is neither split nor
    ''' checked here.
    ''' </summary>
    Public Property Indexed_Data As String
End Class
End Namespace
