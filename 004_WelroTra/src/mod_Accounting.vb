Module mod_Accounting

    Public Structure strucAccountDetail

        Dim CustomerName As String
        Dim Acc_Mem As String
        Dim Acc_PO As String
        Dim Status As Byte
        Dim Payment_Account As Decimal
        Dim Paid As Double
        Dim Invoice As Long
        Dim Paid_Status As Byte
        Dim Ref As String
        Dim Disp_Date As Date
        Dim Tech As String
        Dim Index As Long
        Dim Task As String
        Dim Veh_Vin As String
        Dim Payments As String
        Dim Notes As String
        Dim SubArea As String
        Dim Parts As Double
        Dim Labor As Double
        Dim Call_ID As Long
        Dim Miles As Long 'cost
        Dim Changed As Boolean
        Dim Total_Collected As Decimal
        Dim Tech_Displayed As String
        Dim Car_Miles As Long
        Dim Call_UID As Guid
        Dim Loc_ID As Long
        Dim Payroll_Notes As String

        Public Function get_St() As String
            ' Status 4 maps to "C" and 6 to "G". Every other value, including 0, maps to "X".
            If Status = Pulsar_Call_Screen.Call_Status.Completed Then
                Return "C"
            ElseIf Status = Pulsar_Call_Screen.Call_Status.GOA Then
                Return "G"
            Else
                Return "X"
            End If
        End Function
        Public Function St() As String
            Return get_St()
        End Function

    End Structure

    ''' <summary>strucAccountDetail.Status of an account job: the call status numbers that get_St shows as C, X and G.</summary>
    Public Enum Paid_Type As Byte
        Completed = 4
        Cancelled = 5
        Guaranty = 6
    End Enum

    ''' <summary>
    ''' Calls.DB_Shift.Target_Table gives 10 for dates older than its last tier; those jobs are
    ''' kept by the RServer section.
    ''' </summary>
    Public Enum Enum_Shift_Target_Table As Integer
        RServer = 10
    End Enum

    ''' <summary>
    ''' A job's status as the v7 pay change tests it: the GOA status (6), which the v6 screen tests as
    ''' Call_Status.GOA and pays at the tech's GOA rate.
    ''' </summary>
    Public Enum Mid_Status As Integer
        Completed_Pending_Invoice = 6
    End Enum

    ''' <summary>The three copies of the SOAP services, numbered as IP_Active_Now picks them (_p, _b, _t).</summary>
    Public Enum E_Locations As Integer
        Nevada = 0
        Montana = 1
        Texas = 2
    End Enum

    ''' <summary>
    ''' Field titles the accounting to-do leaves out of its tech list: Locksmith as
    ''' Personnel.Mgr.Job_Titles numbers it, and SDT next to it.
    ''' </summary>
    Public Enum JobTitles As Byte
        Locksmith = 21
        SDT = 22
    End Enum

    ''' <summary>
    ''' Cuts the decimal text after two digits, with no rounding. For example, 2.789 gives 2.78, and
    ''' -2.789 gives -2.78. Text without a "." is returned unchanged.
    ''' </summary>
    Public Function Round_Down(ByVal d As Double) As Double
        ' F15 writes fixed notation with 15 decimals, so there is no exponent to cut off and the
        ' Substring stays in range. For example, 1E-20 gives "0.000000000000000", cut to "0.00".
        Dim d2 As String = d.ToString("F15") & "    " 'pads for return val

        If d2.IndexOf(".") > -1 Then
            Return Val(d2.Substring(0, d2.IndexOf(".") + 3))
        Else
            Return d
        End If
    End Function

End Module
