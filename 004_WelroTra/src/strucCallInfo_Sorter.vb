' Sorts call records by one chosen column. The constructor fixes the column, and a sort routine
' such as Array.Sort or ArrayList.Sort calls Compare through IComparer. Compare casts both items
' to Call_old__Detail, pulls that column's value from each and orders them ascending. Every item
' passed in must be a Call_old__Detail, or the cast raises an InvalidCastException.
Imports WelroTra.mod_General

Public Class strucCallInfo_Sorter
    Implements IComparer

    ''' <summary>
    ''' This is the column to sort by. It is set once in the constructor and never changed
    ''' afterwards, so sorting by a different column needs a new sorter.
    ''' </summary>
    Private _Col As CallInfo_Type
    ''' <summary>
    ''' Returns 1, 0 or -1 as x is greater than, equal to or less than y on the chosen column, which
    ''' gives ascending order. For example, with Car_Year values 2005 and 1999 it returns 1, and x
    ''' sorts after y.
    ''' </summary>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare

        ' These are held as Object because the selected fields differ in type, so the final
        ' comparison works on whatever type each field has at run time.
        Dim xItem, yItem As Object

        Select Case _Col
            Case Is = CallInfo_Type.Customer_Name
                xItem = CType(x, Call_old__Detail).Cus_Name
                yItem = CType(y, Call_old__Detail).Cus_Name
            Case Is = CallInfo_Type.Date_Dispatched
                xItem = CType(x, Call_old__Detail).StatusGMTDate.Dispatched
                yItem = CType(y, Call_old__Detail).StatusGMTDate.Dispatched
            Case CallInfo_Type.Date_ETA
                xItem = CType(x, Call_old__Detail).ETA_Given
                yItem = CType(y, Call_old__Detail).ETA_Given
            Case CallInfo_Type.Date_Completed
                xItem = CType(x, Call_old__Detail).StatusGMTDate.CompleteJob
                yItem = CType(y, Call_old__Detail).StatusGMTDate.CompleteJob
            Case CallInfo_Type.Invoice_Number
                xItem = CType(x, Call_old__Detail).InvoiceNum
                yItem = CType(y, Call_old__Detail).InvoiceNum
            Case CallInfo_Type.Dispatcher_Closed
                xItem = CType(x, Call_old__Detail).Disp_Closed
                yItem = CType(y, Call_old__Detail).Disp_Closed
            Case CallInfo_Type.Customer_Address
                xItem = CType(x, Call_old__Detail).Address
                yItem = CType(y, Call_old__Detail).Address
            Case CallInfo_Type.Cancel_Reason
                xItem = CType(x, Call_old__Detail).Cancel_Reason
                yItem = CType(y, Call_old__Detail).Cancel_Reason
            Case CallInfo_Type.Extra_Notes
                xItem = CType(x, Call_old__Detail).Extra_Notes
                yItem = CType(y, Call_old__Detail).Extra_Notes
            Case CallInfo_Type.Customer_Cross
                xItem = CType(x, Call_old__Detail).Add_Cross
                yItem = CType(y, Call_old__Detail).Add_Cross
            Case CallInfo_Type.Business
                xItem = CType(x, Call_old__Detail).Business
                yItem = CType(y, Call_old__Detail).Business
            Case CallInfo_Type.Meet_At
                xItem = CType(x, Call_old__Detail).MeetAt
                yItem = CType(y, Call_old__Detail).MeetAt
            Case CallInfo_Type.Phone_CallBack
                xItem = CType(x, Call_old__Detail).Phone_CallBack
                yItem = CType(y, Call_old__Detail).Phone_CallBack
            Case CallInfo_Type.Phone_CallerID
                xItem = CType(x, Call_old__Detail).Phone_CallID
                yItem = CType(y, Call_old__Detail).Phone_CallID
            Case CallInfo_Type.Location
                xItem = CType(x, Call_old__Detail).Loc
                yItem = CType(y, Call_old__Detail).Loc
            Case CallInfo_Type.Area
                xItem = CType(x, Call_old__Detail).LocCity
                yItem = CType(y, Call_old__Detail).LocCity
            ' Timer sorts by dispatch time, the same value used for Date_Dispatched and the Case
            ' Else default.
            Case CallInfo_Type.Timer
                xItem = CType(x, Call_old__Detail).StatusGMTDate.Dispatched
                yItem = CType(y, Call_old__Detail).StatusGMTDate.Dispatched
            Case CallInfo_Type.Task
                xItem = CType(x, Call_old__Detail).Task
                yItem = CType(y, Call_old__Detail).Task
            Case CallInfo_Type.Tech_Direct
                ' This gives the same result as the other cases. The only difference is that each
                ' record is read through a local variable instead of directly from the cast.
                Dim cll As Call_old__Detail
                cll = CType(x, Call_old__Detail)
                xItem = cll.Tech_Direct
                cll = CType(y, Call_old__Detail)
                yItem = cll.Tech_Direct
            Case CallInfo_Type.Car_Year
                xItem = CType(x, Call_old__Detail).Car_Year
                yItem = CType(y, Call_old__Detail).Car_Year
            Case CallInfo_Type.Car_Make
                xItem = CType(x, Call_old__Detail).Car_Make
                yItem = CType(y, Call_old__Detail).Car_Make
            Case CallInfo_Type.Car_Model
                xItem = CType(x, Call_old__Detail).Car_Model
                yItem = CType(y, Call_old__Detail).Car_Model
            Case CallInfo_Type.Status
                xItem = CType(x, Call_old__Detail).Status
                yItem = CType(y, Call_old__Detail).Status
            Case CallInfo_Type.Price_Quoted
                xItem = CType(x, Call_old__Detail).Price_Quoted
                yItem = CType(y, Call_old__Detail).Price_Quoted
            Case CallInfo_Type.Account_Name
                xItem = CType(x, Call_old__Detail).RCName
                yItem = CType(y, Call_old__Detail).RCName
            Case CallInfo_Type.Account_Mem
                xItem = CType(x, Call_old__Detail).RCMem
                yItem = CType(y, Call_old__Detail).RCMem
            Case CallInfo_Type.Account_PO
                xItem = CType(x, Call_old__Detail).RCPO
                yItem = CType(y, Call_old__Detail).RCPO
            Case CallInfo_Type.Referral
                xItem = CType(x, Call_old__Detail).Referral
                yItem = CType(y, Call_old__Detail).Referral
            Case CallInfo_Type.Billed
                xItem = CType(x, Call_old__Detail).Billed
                yItem = CType(y, Call_old__Detail).Billed
            ' Any column without its own case falls back to dispatch time, including values not in
            ' the list.
            Case Else
                xItem = CType(x, Call_old__Detail).StatusGMTDate.Dispatched
                yItem = CType(y, Call_old__Detail).StatusGMTDate.Dispatched
        End Select

        ' Comparing two Object values with > and = is done by late binding, which needs Option
        ' Strict Off for this file. The runtime then chooses numeric, date or string comparison
        ' from the values' actual types.
        If xItem > yItem Then
            Return 1
        ElseIf xItem = yItem Then
            Return 0
        Else
            Return -1
        End If

    End Function
    ''' <summary>
    ''' bCol chooses which field Compare reads for every pair.
    ''' </summary>
    Public Sub New(ByVal bCol As CallInfo_Type)
        _Col = bCol
    End Sub
End Class
