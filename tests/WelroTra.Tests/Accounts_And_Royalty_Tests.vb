Imports Newtonsoft.Json
Imports WelroTra.PRIRELOR
Imports Xunit

' An authorised adjustment's task coverage, and an account update reaching the account store's
' second list (mod_Accounts.Acc).
Public Class Accounts_And_Royalty_Tests
    Public Sub New()
        Signed_In()
    End Sub

    ''' <summary>An adjustment for every task (Tasks "2", or empty) covers car door unlocking too.</summary>
    <Fact>
    Public Sub An_Adjustment_For_Every_Task_Covers_CDU()
        Assert.True(New Accounting.Auth_Adjustment__Detail With {.Tasks = "2"}.Task__CDU)
        Assert.True(New Accounting.Auth_Adjustment__Detail With {.Tasks = ""}.Task__CDU)
    End Sub

    ''' <summary>A flag string with only the Gas box checked (as the adjustment forms write it, CDU, Gas, Jump, ...) covers a Gas call and not a Jump call.</summary>
    <Fact>
    Public Sub A_Gas_Only_Flag_String_Covers_Gas_And_Not_Jump()
        Dim a As New Accounting.Auth_Adjustment__Detail With {.Tasks = "0100000"}
        Assert.True(a.Task__Gas)
        Assert.True(a.Is_Task("Gas"))
        Assert.False(a.Is_Task("Jump"))
    End Sub

    ''' <summary>A JSON update of a known account (frm_Accounts' 5065 reply) renames its entry in the second list too.</summary>
    <Fact>
    Public Sub A_JSON_Update_Renames_The_Account_In_The_Second_List()
        Dim fa = Asm.GetType("WelroTra.mod_Accounts", True).GetField("Acc")
        Dim was = fa.GetValue(Nothing)
        fa.SetValue(Nothing, New Account_Manager)
        Dim a As New Accountsx.Account__Detail With {.UID = Guid.NewGuid, .Acc_ID = 9301, .Account_Name = "Old Name", .Account_Type = 2, .Loc_ID = 1}
        Try
            Friend_Call("WelroTra.PRIRELOR.Accounts", "Add_Update", a.Compile_v5, False)
            a.Account_Name = "New Name"
            Friend_Call("WelroTra.PRIRELOR.Accounts", "Add_Update", JsonConvert.SerializeObject(a), True)
            Dim second = CType(fa.GetValue(Nothing), Account_Manager).Accounts.Single(Function(x) x.Acc_ID = 9301)
            Assert.Equal("New Name", second.Account_Name)
        Finally
            Friend_Call("WelroTra.PRIRELOR.Accounts", "Delete", 9301L)
            fa.SetValue(Nothing, was)
        End Try
    End Sub

    ''' <summary>A Jump-only flag string covers a jump start call, whose task the call screen writes as "JS".</summary>
    <Fact>
    Public Sub A_Jump_Only_Flag_String_Covers_A_JS_Call()
        Assert.True(New Accounting.Auth_Adjustment__Detail With {.Tasks = "0010000"}.Is_Task("JS"))
    End Sub
End Class
