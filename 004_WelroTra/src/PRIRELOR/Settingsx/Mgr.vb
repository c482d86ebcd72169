' Stores user preferences from many shared members as one string, with each value followed by the
' MidKey separator. Save builds that string in a fixed order and writes it to msettings.dat under
' Paths.User. Setup reads the string back from that file, or from My.Settings.Local_Settings when
' the file is absent, and assigns the pieces to the same members in the same order. Fields are
' matched by position only, so Save and Setup must list them identically, and a new field belongs
' at the end of both lists.
Namespace PRIRELOR.Settingsx
Public Class Mgr
    ''' <summary>
    ''' Save writes this separator after every field, and Setup passes it to each Cut call; both
    ''' sides must use the same value for the fields to line up.
    ''' </summary>
    Const MidKey As String = "F,3@"
    ''' <summary>
    ''' Each Cut call below supplies the field for the member it is assigned to, so the order of
    ''' these statements is the stored format.
    ''' </summary>
    Public Shared Sub Setup()
        Dim sData As String
        ' Whenever the file exists it is read instead of the application setting.
        If IO.File.Exists(Paths.User & "msettings.dat") = False Then
            ' With no file and an empty setting nothing is assigned, so every member keeps the
            ' value it already holds.
            If String.IsNullOrEmpty(My.Settings.Local_Settings) Then Exit Sub
            sData = My.Settings.Local_Settings
        Else
            sData = IO.File.ReadAllText(Paths.User & "msettings.dat")
        End If

        ' Fields from here down follow the exact order of the statements in Save.
        Accounting.Prompt_To_Change_On_All_LS = sBool(Cut(sData, MidKey))
        Accounting.Tax_Everything = sBool(Cut(sData, MidKey))
        Accounting.Double_Click_Default = sInt(Cut(sData, MidKey))
        Sub_Areas.Dup_Checked = sBool(Cut(sData, MidKey))
        Accounting.Column_Order = Cut(sData, MidKey)
        Accounting.No_Prompt_On_Confirm = sBool(Cut(sData, MidKey))
        Accounting.ReCal_On_Pending = sBool(Cut(sData, MidKey))
        Accounting.PHASING_OUT = sBool(Cut(sData, MidKey))
        ' The stored field is still read so that every later field keeps its position; the member
        ' itself is then always set to False.
        Accounting.PHASING_OUT = False
        Accounting.Column__Quoted = sBool(Cut(sData, MidKey))
        Accounting.Column__PayPercent = sBool(Cut(sData, MidKey))
        Accounting.Column__LaborPercent = sBool(Cut(sData, MidKey))
        Accounting.Column__HolHaz = sBool(Cut(sData, MidKey))
        Accounting.Column__OOA = sBool(Cut(sData, MidKey))
        Accounting.Column__PO = sBool(Cut(sData, MidKey))
        Accounting.Column__Credit_Last_4 = sBool(Cut(sData, MidKey))
        Call_Search.Last_MA_Selected = sLong(Cut(sData, MidKey))
        Acc_Rec.Last_MA_Selected = sLong(Cut(sData, MidKey))
        Live_Map.Hours_To_Poof_Offline_Users = sDecimal(Cut(sData, MidKey))
        Reports.Last_MA_Used = sLong(Cut(sData, MidKey))
        Reports.Last_Locs = Cut(sData, MidKey)
        Reports.Only_Show_Opted_In = sBool(Cut(sData, MidKey))
        Reports.Include_Payroll_Adj = sBool(Cut(sData, MidKey))

        ' An empty field becomes False here, while the next one defaults to True. The blocks at
        ' Screen scaling, Lst_Group_by_type and Tech_List__Match_Flagged also default to True.
        Dim sTemp As String = Cut(sData, MidKey)
        If String.IsNullOrEmpty(sTemp) Then sTemp = False.ToString
        Call_Search.Include_Partial_Results = sBool(sTemp)

        sTemp = Cut(sData, MidKey)
        If String.IsNullOrEmpty(sTemp) Then sTemp = True.ToString
        Call_Search.Auto_Resize_Columns = sBool(sTemp)

        Call_Search.Data_Font_Size = sInt(Cut(sData, MidKey))
        ' A font size that comes back as 0 is replaced by 12, and the criteria size below works
        ' the same way.
        If Call_Search.Data_Font_Size = 0 Then Call_Search.Data_Font_Size = 12
        Call_Search.Criteria_Font_Size = sInt(Cut(sData, MidKey))
        If Call_Search.Criteria_Font_Size = 0 Then Call_Search.Criteria_Font_Size = 12
        Accounting.Column__Auth_Adjustments = Cut(sData, MidKey)
        Memos.Column_Sort__Caption = Cut(sData, MidKey)
        Memos.Column_Sort__Order = sInt(Cut(sData, MidKey))
        Accounting.Deposit_Size = sInt(Cut(sData, MidKey))
        Accounting.Disable_Auto_Shift_Non_Taxable = sBool(Cut(sData, MidKey))
        Main_Call_List.gCalls__Col_Order = Cut(sData, MidKey)
        Main_Call_List.gCalls__Sort_Order = Cut(sData, MidKey)
        Main_Call_List.Column__Dispatch_Length = sBool(Cut(sData, MidKey))
        Main_Call_List.Column__Scheduled_Date = sBool(Cut(sData, MidKey))
        Reports.ETA_Report__Hide_Daily_On_Map = sBool(Cut(sData, MidKey))
        Navigator.TopMost = sBool(Cut(sData, MidKey))
        Dim sPoint As String = Cut(sData, MidKey)
        Navigator.Screen_Location = Miscx.PointExtra.Decompile(sPoint)
        Live_Map.Always_Show_Online_Users = sBool(Cut(sData, MidKey))
        Inventory.Import__Column_Order_Data = Cut(sData, MidKey)
        Inventory.Import__First_Line_Checked = sBool(Cut(sData, MidKey))

        sTemp = Cut(sData, MidKey)
        If String.IsNullOrEmpty(sTemp) Then sTemp = True.ToString
        Core_Settings.ScreenScalingSupport = sBool(sTemp)

        ' The font size is stored as the enum's integer value (see Save) and cast back to
        ' Screen_Font_Sizes here.
        Core_Settings.Screen_Font_Size = CType(sInt(Cut(sData, MidKey)), Core_Settings.Screen_Font_Sizes)
        Accounting.NoPromptAndRollRightClickMenuOptionsToolStripMenuItem = sBool(Cut(sData, MidKey))
        Accounting.Last_PP_Year = sInt(Cut(sData, MidKey))
        Accounting.Last_PP_ID = sInt(Cut(sData, MidKey))

        ' Empty means True, so a missing value turns grouping by type on.
        sTemp = Cut(sData, MidKey)
        If String.IsNullOrEmpty(sTemp) Then sTemp = True.ToString
        Accounts.Lst_Group_by_type = sBool(sTemp)
        Accounting.Column__Parts_Taxed = sBool(Cut(sData, MidKey))
        Accounting.Column__Parts_Non_Taxed = sBool(Cut(sData, MidKey))
        Accounting.Column__Labor_Taxed = sBool(Cut(sData, MidKey))
        Accounting.Column__Labor_Non_Taxed = sBool(Cut(sData, MidKey))
        Accounting.Column__Surcharge_Taxed = sBool(Cut(sData, MidKey))
        Accounting.Column__Surcharge_Non_Taxed = sBool(Cut(sData, MidKey))
        Accounting.Column__Parts_Labor_Surcharge_Taxed = sBool(Cut(sData, MidKey))
        Accounting.Column__Parts_Labor_Surcharge_Non_Taxed = sBool(Cut(sData, MidKey))
        Accounts.Last_MA = sLong(Cut(sData, MidKey))
        Accounts.Last_Loc_ID = sLong(Cut(sData, MidKey))
        Accounting.Column__Tech_Assigned = sBool(Cut(sData, MidKey))
        Main_Call_List.Column__Assigned_Techs = sBool(Cut(sData, MidKey))
        Main_Call_List.Column__Stage = sBool(Cut(sData, MidKey))
        Main_Call_List.Column__Last_Messages = sBool(Cut(sData, MidKey))
        Main_Call_List.Column__Flags = sBool(Cut(sData, MidKey))
        Main_Call_List.Tech_List = sBool(Cut(sData, MidKey))

        sTemp = Cut(sData, MidKey)
        If String.IsNullOrEmpty(sTemp) Then sTemp = True.ToString
        Main_Call_List.Tech_List__Match_Flagged = sBool(sTemp)

        Accounting.Clear_OOA_On_Accounts__Non_Public = sBool(Cut(sData, MidKey))
        Main_Call_List.Column__Stage__Shorten = sBool(Cut(sData, MidKey))
        Main_Call_List.Column__Auto_Size = sBool(Cut(sData, MidKey))
        Accounting.Column__DT_Completed = sBool(Cut(sData, MidKey))
        Personnel.Include_Locations = sBool(Cut(sData, MidKey))
        ' This is the last field that Save writes. Any field added later must be read after this
        ' line and appended after the matching line in Save.
        Accounting.Verify__Last_Section = Cut(sData, MidKey)
    End Sub

    ''' <summary>
    ''' Builds the whole string in memory and then writes it in one call. My.Settings.Local_Settings
    ''' is not updated, so from then on Setup reads only the file.
    ''' </summary>
    Public Shared Sub Save()
        Dim sData As String = ""
        ' Every field, the last one included, is followed by MidKey, so the finished string ends
        ' with the separator.
        sData &= Accounting.Prompt_To_Change_On_All_LS.ToString & MidKey
        sData &= Accounting.Tax_Everything.ToString & MidKey
        sData &= Accounting.Double_Click_Default.ToString & MidKey
        sData &= Sub_Areas.Dup_Checked.ToString & MidKey
        sData &= Accounting.Column_Order & MidKey
        sData &= Accounting.No_Prompt_On_Confirm.ToString & MidKey
        sData &= Accounting.ReCal_On_Pending.ToString & MidKey
        sData &= Accounting.PHASING_OUT.ToString & MidKey
        sData &= Accounting.Column__Quoted.ToString & MidKey
        sData &= Accounting.Column__PayPercent.ToString & MidKey
        sData &= Accounting.Column__LaborPercent.ToString & MidKey
        sData &= Accounting.Column__HolHaz.ToString & MidKey
        sData &= Accounting.Column__OOA.ToString & MidKey
        sData &= Accounting.Column__PO.ToString & MidKey
        sData &= Accounting.Column__Credit_Last_4.ToString & MidKey
        sData &= Call_Search.Last_MA_Selected.ToString & MidKey
        sData &= Acc_Rec.Last_MA_Selected.ToString & MidKey
        sData &= Live_Map.Hours_To_Poof_Offline_Users.ToString & MidKey
        sData &= Reports.Last_MA_Used.ToString & MidKey
        sData &= Reports.Last_Locs & MidKey
        ' A fixed value still fills the Only_Show_Opted_In position, so every field after it stays
        ' where Setup expects it.
        sData &= "false" & MidKey
        ' From here on most values are joined without ToString. The & operator still turns
        ' Booleans into True or False and numbers into their digits, so the text matches what the
        ' earlier lines produce.
        sData &= Reports.Include_Payroll_Adj & MidKey
        sData &= Call_Search.Include_Partial_Results & MidKey
        sData &= Call_Search.Auto_Resize_Columns & MidKey
        sData &= Call_Search.Data_Font_Size & MidKey
        sData &= Call_Search.Criteria_Font_Size & MidKey
        sData &= Accounting.Column__Auth_Adjustments & MidKey
        sData &= Memos.Column_Sort__Caption & MidKey
        sData &= Memos.Column_Sort__Order & MidKey

        sData &= Accounting.Deposit_Size & MidKey
        sData &= Accounting.Disable_Auto_Shift_Non_Taxable & MidKey
        sData &= Main_Call_List.gCalls__Col_Order & MidKey
        sData &= Main_Call_List.gCalls__Sort_Order & MidKey
        sData &= Main_Call_List.Column__Dispatch_Length & MidKey
        sData &= Main_Call_List.Column__Scheduled_Date & MidKey
        sData &= Reports.ETA_Report__Hide_Daily_On_Map & MidKey
        sData &= Navigator.TopMost & MidKey
        sData &= Miscx.PointExtra.Compile(Navigator.Screen_Location) & MidKey
        sData &= Live_Map.Always_Show_Online_Users.ToString & MidKey
        sData &= Inventory.Import__Column_Order_Data & MidKey
        sData &= Inventory.Import__First_Line_Checked.ToString & MidKey

        sData &= Core_Settings.ScreenScalingSupport.ToString & MidKey
        ' CInt stores the enum's numeric value rather than its name, which is the form that
        ' Setup's sInt and CType expect.
        sData &= CInt(Core_Settings.Screen_Font_Size) & MidKey
        sData &= Accounting.NoPromptAndRollRightClickMenuOptionsToolStripMenuItem & MidKey
        sData &= Accounting.Last_PP_Year & MidKey
        sData &= Accounting.Last_PP_ID & MidKey
        sData &= Accounts.Lst_Group_by_type & MidKey
        sData &= Accounting.Column__Parts_Taxed & MidKey
        sData &= Accounting.Column__Parts_Non_Taxed & MidKey
        sData &= Accounting.Column__Labor_Taxed & MidKey
        sData &= Accounting.Column__Labor_Non_Taxed & MidKey
        sData &= Accounting.Column__Surcharge_Taxed & MidKey
        sData &= Accounting.Column__Surcharge_Non_Taxed & MidKey
        sData &= Accounting.Column__Parts_Labor_Surcharge_Taxed & MidKey
        sData &= Accounting.Column__Parts_Labor_Surcharge_Non_Taxed & MidKey
        sData &= Accounts.Last_MA & MidKey
        sData &= Accounts.Last_Loc_ID & MidKey
        sData &= Accounting.Column__Tech_Assigned & MidKey
        sData &= Main_Call_List.Column__Assigned_Techs & MidKey
        sData &= Main_Call_List.Column__Stage & MidKey
        sData &= Main_Call_List.Column__Last_Messages & MidKey
        sData &= Main_Call_List.Column__Flags & MidKey
        sData &= Main_Call_List.Tech_List & MidKey
        sData &= Main_Call_List.Tech_List__Match_Flagged & MidKey
        sData &= Accounting.Clear_OOA_On_Accounts__Non_Public & MidKey
        sData &= Main_Call_List.Column__Stage__Shorten & MidKey
        sData &= Main_Call_List.Column__Auto_Size & MidKey
        sData &= Accounting.Column__DT_Completed & MidKey
        sData &= Personnel.Include_Locations & MidKey
        sData &= Accounting.Verify__Last_Section & MidKey
        ' WriteAllText creates the file or replaces its whole contents, so the file only ever
        ' holds the fields listed above.
        IO.File.WriteAllText(Paths.User & "msettings.dat", sData)
    End Sub
End Class
End Namespace
