Namespace PRIRELOR.Settingsx
' The per-user preferences that Mgr.Setup reads from msettings.dat and Mgr.Save writes back.
' A field starts at the value Mgr.Setup gives it when its slot is empty.

Public Class Core_Settings
    ''' <summary>
    ''' Normal is an alias of Small and shares the value 0, so converting 0 back to a name may give
    ''' either name; code that stores or compares the number is unaffected.
    ''' </summary>
    Public Enum Screen_Font_Sizes As Integer
        Small = 0
        Medium = 1
        Large = 2
        XLarge = 3
        Normal = Small
    End Enum
    ''' <summary>
    ''' The initializers here are the values these fields hold before Mgr.Setup assigns them.
    ''' </summary>
    Public Shared ScreenScalingSupport As Boolean = True
    Public Shared Screen_Font_Size As Screen_Font_Sizes = Screen_Font_Sizes.Small
End Class

Public Class Navigator
    Public Shared TopMost As Boolean
    ''' <summary>
    ''' Point is a structure, so this starts at (0,0) rather than Nothing.
    ''' </summary>
    Public Shared Screen_Location As Point
End Class

Public Class Main_Call_List
    ''' <summary>
    ''' The column and sort strings start as "" rather than Nothing, so they hold a usable empty
    ''' string before Mgr.Setup runs.
    ''' </summary>
    Public Shared gCalls__Col_Order As String = ""
    Public Shared gCalls__Sort_Order As String = ""
    Public Shared Column__Dispatch_Length As Boolean
    Public Shared Column__Scheduled_Date As Boolean
    Public Shared Column__Assigned_Techs As Boolean
    Public Shared Column__Stage As Boolean
    Public Shared Column__Stage__Shorten As Boolean
    Public Shared Column__Last_Messages As Boolean
    Public Shared Column__Flags As Boolean
    Public Shared Column__Auto_Size As Boolean
    Public Shared Tech_List As Boolean
    ''' <summary>
    ''' This is the one flag in this class that starts True; the other Booleans start False.
    ''' </summary>
    Public Shared Tech_List__Match_Flagged As Boolean = True
End Class

Public Class Accounting
    Public Shared Prompt_To_Change_On_All_LS As Boolean
    Public Shared Tax_Everything As Boolean
    ''' <summary>
    ''' Integer fields with no initializer start at 0.
    ''' </summary>
    Public Shared Double_Click_Default As Integer
    Public Shared Column_Order As String = ""
    Public Shared No_Prompt_On_Confirm As Boolean
    Public Shared ReCal_On_Pending As Boolean
    Public Shared PHASING_OUT As Boolean
    Public Shared Column__Quoted As Boolean
    Public Shared Column__PayPercent As Boolean
    Public Shared Column__LaborPercent As Boolean
    Public Shared Column__HolHaz As Boolean
    Public Shared Column__OOA As Boolean
    Public Shared Column__PO As Boolean
    Public Shared Column__Credit_Last_4 As Boolean
    Public Shared Column__Auth_Adjustments As String = ""
    Public Shared Column__Parts_Taxed As Boolean
    Public Shared Column__Parts_Non_Taxed As Boolean
    Public Shared Column__Labor_Taxed As Boolean
    Public Shared Column__Labor_Non_Taxed As Boolean
    Public Shared Column__Surcharge_Taxed As Boolean
    Public Shared Column__Surcharge_Non_Taxed As Boolean
    Public Shared Column__Parts_Labor_Surcharge_Taxed As Boolean
    Public Shared Column__Parts_Labor_Surcharge_Non_Taxed As Boolean
    Public Shared Column__Tech_Assigned As Boolean
    Public Shared Column__DT_Completed As Boolean
    ''' <summary>Not among the stored fields; it lasts for the session.</summary>
    Public Shared Column__Service_Labor As Boolean
    Public Shared Deposit_Size As Integer
    Public Shared Disable_Auto_Shift_Non_Taxable As Boolean
    Public Shared NoPromptAndRollRightClickMenuOptionsToolStripMenuItem As Boolean
    Public Shared Last_PP_Year As Integer
    Public Shared Last_PP_ID As Integer
    Public Shared Clear_OOA_On_Accounts__Non_Public As Boolean
    Public Shared Verify__Last_Section As String = ""
    ''' <summary>
    ''' Calls Mgr.Save with no arguments, so what is written is decided there rather than by this
    ''' class.
    ''' </summary>
    Public Shared Sub Save()
        Mgr.Save()
    End Sub
End Class

Public Class Call_Search
    ''' <summary>
    ''' This is a separate field from Acc_Rec.Last_MA_Selected, so each screen keeps its own last
    ''' selection.
    ''' </summary>
    Public Shared Last_MA_Selected As Long
    Public Shared Include_Partial_Results As Boolean
    Public Shared Auto_Resize_Columns As Boolean = True
    ''' <summary>
    ''' Both font sizes start at 12, independent of Core_Settings.Screen_Font_Size.
    ''' </summary>
    Public Shared Data_Font_Size As Integer = 12
    Public Shared Criteria_Font_Size As Integer = 12
End Class

Public Class Acc_Rec
    Public Shared Last_MA_Selected As Long
End Class

Public Class Live_Map
    ''' <summary>
    ''' This is a Decimal, so it can hold fractional hours; it starts at 0 until assigned.
    ''' </summary>
    Public Shared Hours_To_Poof_Offline_Users As Decimal
    Public Shared Always_Show_Online_Users As Boolean
End Class

Public Class Reports
    Public Shared Last_MA_Used As Long
    ''' <summary>
    ''' This starts as "" rather than Nothing.
    ''' </summary>
    Public Shared Last_Locs As String = ""
    Public Shared Only_Show_Opted_In As Boolean
    Public Shared Include_Payroll_Adj As Boolean
    Public Shared ETA_Report__Hide_Daily_On_Map As Boolean
End Class

Public Class Memos
    Public Shared Column_Sort__Caption As String = ""
    ''' <summary>
    ''' This starts at 0, alongside an empty caption.
    ''' </summary>
    Public Shared Column_Sort__Order As Integer
End Class

Public Class Inventory
    ''' <summary>
    ''' This starts as "", so it is not Nothing before it is first assigned.
    ''' </summary>
    Public Shared Import__Column_Order_Data As String = ""
    Public Shared Import__First_Line_Checked As Boolean
End Class

Public Class Accounts
    ''' <summary>
    ''' This starts True, unlike Last_MA and Last_Loc_ID, which start at 0.
    ''' </summary>
    Public Shared Lst_Group_by_type As Boolean = True
    Public Shared Last_MA As Long
    Public Shared Last_Loc_ID As Long
End Class

Public Class Personnel
    Public Shared Include_Locations As Boolean
End Class

Public Class Sub_Areas
    Public Shared Dup_Checked As Boolean
End Class
End Namespace
