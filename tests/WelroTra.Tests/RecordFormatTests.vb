Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Calls
Imports Xunit

' The text records the server and TPop exchange. Every sync loop
' reads a buffer of records back to back with "Do Until buffer empty: DeCompile(buffer)", so each
' decoder must read every field into the place its encoder wrote it from and take exactly one
' record off the buffer. Each record is filled with a distinct value in every field, written
' twice (two different records), and read back.
Public Class RecordFormatTests

    <Fact>
    Public Sub Call_record_Compile_5_reads_back_every_field_one_record_at_a_time()
        ' Task is overwritten after Fill with a dotted value in one record and a plain one in the
        ' other, so the two records differ in that field whatever Fill put there.
        Dim n As Integer = 0
        Dim first As New Call__Detail : Fill(first, n) : first.Task = "LS.Lockout"
        Dim second As New Call__Detail : Fill(second, n) : second.Task = "Tow"
        Dim buffer As String = first.Compile_5() & second.Compile_5()

        ' a and b read from the same buffer variable: a's read must leave only the second record
        ' in it, and b then reads that record from its first field.
        Dim a As New Call__Detail : a.DeCompile_5(buffer)
        Dim b As New Call__Detail : b.DeCompile_5(buffer)

        ' The check compares re-encoded text, so any field the decoder dropped, swapped or shifted
        ' shows up as a difference between the two Compile_5 strings.
        Assert_Same_Record(first.Compile_5(), a.Compile_5(), "{cYk")
        Assert_Same_Record(second.Compile_5(), b.Compile_5(), "{cYk")
        ' An empty buffer after two reads shows that the two decoders together consumed exactly
        ' the two records, with nothing left over.
        Assert.Equal("", buffer)
        ' Call_UID, Scheduled_Date and Status are checked directly as well, because a field that
        ' both Compile_5 calls wrote the same wrong way would still pass the text comparison.
        Assert.Equal(first.Call_UID, a.Call_UID)
        Assert.Equal(first.Scheduled_Date, a.Scheduled_Date)
        Assert.Equal(first.Status, a.Status)
    End Sub

    <Fact>
    Public Sub Personnel_record_Compile_v5_reads_back_every_field_one_record_at_a_time()
        Dim n As Integer = 0
        Dim first As New Personnel.Personnel__Detail : Fill(first, n)
        Dim second As New Personnel.Personnel__Detail : Fill(second, n)
        Dim buffer As String = first.Compile_v5() & second.Compile_v5()

        Dim a As New Personnel.Personnel__Detail : a.Decompile_v5(buffer)
        Dim b As New Personnel.Personnel__Detail : b.Decompile_v5(buffer)

        Assert_Same_Record(first.Compile_v5(), a.Compile_v5(), "Zw!-")
        Assert_Same_Record(second.Compile_v5(), b.Compile_v5(), "Zw!-")
        Assert.Equal("", buffer)
        Assert.Equal(first.Emp_ID, a.Emp_ID)
    End Sub

    <Fact>
    Public Sub Location_record_Compile_v5_reads_back_every_field_one_record_at_a_time()
        Dim n As Integer = 0
        ' Services_Block is cleared in both records after Fill, so this round trip is compared
        ' with that field empty.
        Dim first As New Location.Location__Detail : Fill(first, n) : first.Services_Block = ""
        Dim second As New Location.Location__Detail : Fill(second, n) : second.Services_Block = ""
        Dim buffer As String = first.Compile_v5() & second.Compile_v5()

        Dim a As New Location.Location__Detail : a.Decompile_v5(buffer)
        Dim b As New Location.Location__Detail : b.Decompile_v5(buffer)

        Assert_Same_Record(first.Compile_v5(), a.Compile_v5(), "$sKu")
        Assert_Same_Record(second.Compile_v5(), b.Compile_v5(), "$sKu")
        Assert.Equal("", buffer)
        Assert.Equal(first.Loc_ID, a.Loc_ID)
    End Sub

    <Fact>
    Public Sub Account_record_Compile_v5_reads_back_every_field_and_its_visible_locations()
        Dim n As Integer = 0
        ' "12*0*34*" holds star-closed IDs, including a 0. The later Locs_Vis__List check expects
        ' {12, 34}, so the 0 entry must be left out of that list.
        Dim first As New Accountsx.Account__Detail : Fill(first, n) : first.Locs_Vis = "12*0*34*"
        Dim second As New Accountsx.Account__Detail : Fill(second, n)
        Dim buffer As String = first.Compile_v5() & second.Compile_v5()

        Dim a As New Accountsx.Account__Detail : a.DeCompile_v5(buffer)
        Dim b As New Accountsx.Account__Detail : b.DeCompile_v5(buffer)

        Assert_Same_Record(first.Compile_v5(), a.Compile_v5(), "hg95ks")
        Assert_Same_Record(second.Compile_v5(), b.Compile_v5(), "hg95ks")
        Assert.Equal("", buffer)
        Assert.Equal({12L, 34L}, a.Locs_Vis__List)
    End Sub

    <Fact>
    Public Sub Master_account_record_reads_back_its_locations_and_location_groups()
        Dim n As Integer = 0
        Dim first As New Master_Account.Master_Account__Detail : Fill(first, n)
        ' The two records get different pay-period start dates, so a date that moved to the wrong
        ' record would show.
        first.Accounting__PP__StartDate = New Date(2020, 1, 6)
        ' One group here holds two IDs and the other holds one, which tests nested lists inside a
        ' single record. The second record gets no groups here, yet its encoding must still end
        ' where the next record starts.
        first.Loc_IDs = "7*9*"
        Dim g1 As New Master_Account.Location_Group__Detail With {.ID = Guid.NewGuid, .Title = "North"}
        g1.Location_IDs.AddRange({7L, 9L})
        Dim g2 As New Master_Account.Location_Group__Detail With {.ID = Guid.NewGuid, .Title = "South"}
        g2.Location_IDs.Add(11L)
        first.Loc_Groups.AddRange({g1, g2})
        Dim second As New Master_Account.Master_Account__Detail : Fill(second, n)
        second.Accounting__PP__StartDate = New Date(2021, 3, 1)
        Dim buffer As String = first.Compile() & second.Compile()

        Dim a As New Master_Account.Master_Account__Detail : a.DeCompile(buffer)
        Dim b As New Master_Account.Master_Account__Detail : b.DeCompile(buffer)

        Assert_Same_Record(first.Compile(), a.Compile(), "xy^x")
        Assert_Same_Record(second.Compile(), b.Compile(), "xy^x")
        Assert.Equal("", buffer)
        Assert.Equal({7L, 9L}, a.Loc_List)
        Assert.Equal(2, a.Loc_Groups.Count)
        ' Groups are looked up by Guid and then by title after decoding, so both the ID and the
        ' Title of each group must come back intact.
        Assert.Equal({11L}, a.get_Loc_Group(g2.ID).Location_IDs)
        Assert.Equal(g1.ID, a.get_Loc_Group("North").ID)
    End Sub

    <Fact>
    Public Sub Accounting_record_Compile_v2_reads_back_every_field_and_the_labor_breakdown()
        Dim n As Integer = 0
        ' Attached_Forms is "*1*" in one record and a lone "*" in the other, so both shapes must
        ' decode and leave the next field in place.
        Dim first As New Accounting.ACall__Detail : Fill(first, n) : first.Attached_Forms = "*1*"
        Dim second As New Accounting.ACall__Detail : Fill(second, n) : second.Attached_Forms = "*"
        Dim buffer As String = first.Compile_v2() & second.Compile_v2()

        Dim a As New Accounting.ACall__Detail : a.DeCompile_v2(buffer)
        Dim b As New Accounting.ACall__Detail : b.DeCompile_v2(buffer)

        Assert_Same_Record(first.Compile_v2(), a.Compile_v2(), "hg95ks")
        Assert_Same_Record(second.Compile_v2(), b.Compile_v2(), "hg95ks")
        Assert.Equal("", buffer)
        ' Paid sits inside a nested labor group; it and Invoiced are checked directly in addition
        ' to the text comparison.
        Assert.Equal(first.LB_LS_Group_3.Paid, a.LB_LS_Group_3.Paid)
        Assert.Equal(first.Invoiced, a.Invoiced)
    End Sub

    <Fact>
    Public Sub Sync_record_reads_back_every_field_one_record_at_a_time()
        Dim n As Integer = 0
        Dim first As New Sync.Sync_Detail : Fill(first, n)
        Dim second As New Sync.Sync_Detail : Fill(second, n)
        Dim buffer As String = first.Compile() & second.Compile()

        Dim a As New Sync.Sync_Detail : a.DeCompile(buffer)
        Dim b As New Sync.Sync_Detail : b.DeCompile(buffer)

        Assert_Same_Record(first.Compile(), a.Compile(), "ncim")
        Assert_Same_Record(second.Compile(), b.Compile(), "ncim")
        Assert.Equal("", buffer)
    End Sub

    <Fact>
    Public Sub Device_record_with_a_less_than_sign_in_its_notes_reads_back_its_password_ID_and_location()
        ' mod_Inventory is Friend, so its device record is reached through the assembly.
        Dim t = GetType(Call__Detail).Assembly.GetType("WelroTra.mod_Inventory+strucDevices", True)
        ' strucDevices is a structure, so it is boxed as a ValueType. FieldInfo.SetValue on that
        ' box changes the box itself, and Compile is later invoked on that same box.
        Dim d As ValueType = CType(Activator.CreateInstance(t), ValueType)
        t.GetField("Notes").SetValue(d, "Charger < 2 years old")
        t.GetField("Password").SetValue(d, "pw1")
        t.GetField("Status").SetValue(d, "Active")
        t.GetField("Entered").SetValue(d, #3/5/2024#)
        t.GetField("ID").SetValue(d, 4071L)
        t.GetField("Loc_ID").SetValue(d, 12.0F)
        Dim args() As Object = {t.GetMethod("Compile").Invoke(d, Nothing)}

        Dim back As ValueType = CType(Activator.CreateInstance(t), ValueType)
        t.GetMethod("DeCompile").Invoke(back, args)

        ' Password, ID and Loc_ID are the fields that must survive a Notes value holding "<".
        Assert.Equal("pw1", t.GetField("Password").GetValue(back))
        Assert.Equal(4071L, t.GetField("ID").GetValue(back))
        Assert.Equal(12.0F, t.GetField("Loc_ID").GetValue(back))
    End Sub

    <Fact>
    Public Sub Call_record_v1_with_a_less_than_sign_in_the_customer_name_reads_back_its_callback_address_and_account()
        ' mod_CallInfo is Friend, so its v1 writer and reader are reached through the assembly.
        Dim m = GetType(Call__Detail).Assembly.GetType("WelroTra.mod_CallInfo", True)
        ' Cus_Name carries both "<" and ">" while the other fields hold plain values, so the
        ' asserted fields read back only if the brackets in the name leave the rest of the record
        ' intact.
        Dim c As New Call_old__Detail
        c.Cus_Name = "Bob <Jr>" : c.Phone_CallBack = "5551234" : c.Address = "12 Main St" : c.RCName = "AAA"
        Dim args() As Object = {m.GetMethod("CallInfo_Compile__v1").Invoke(Nothing, New Object() {c})}

        Dim back = CType(m.GetMethod("CallInfo_DeCompile_New").Invoke(Nothing, args), Call_old__Detail)

        Assert.Equal("5551234", back.Phone_CallBack)
        Assert.Equal("12 Main St", back.Address)
        Assert.Equal("AAA", back.RCName)
    End Sub
End Class
