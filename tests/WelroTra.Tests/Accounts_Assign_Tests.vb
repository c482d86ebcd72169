Imports System.Reflection
Imports WelroTra.PRIRELOR
Imports Xunit

' The Account List's Assigned tab (shown to job title 100): Assign Account copies the selected
' account to the other locations and Update Assigned copies its settings onto the accounts of its
' name there, one location a request, each next one sent from the server's reply. No server runs:
' what the screen sends is read from the engine's queue and answered as the stand-in does ("True").

Public Class Accounts_Assign_Tests
    Implements IDisposable

    Private ReadOnly F As New frm_Accounts
    Private ReadOnly Unload As New List(Of Action)
    Private ReadOnly MeMe_Was As Pulsar_Call_Screen.Per.mod_Per.strucPersonnel = Pulsar_Call_Screen.My_Settings.MeMe
    Private ReadOnly Acc_Was As Object = Asm.GetType("WelroTra.mod_Accounts", True).GetField("Acc").GetValue(Nothing)
    Private ReadOnly Own As New Accountsx.Account__Detail With {.UID = Guid.NewGuid, .Acc_ID = 9201, .Account_Name = "Torsarix", .Account_Type = 2, .Loc_ID = 9101, .Loc_ID__Old = 911, .Account_Active = True, .Account_Notes = "Gate code 4411"}

    Public Sub New()
        Signed_In()
        ' The tab is shown to the administrator (Special_Account__Check), as signed in.
        Pulsar_Call_Screen.My_Settings.MeMe = New Pulsar_Call_Screen.Per.mod_Per.strucPersonnel With {.ID = "ADMIN", .JobTitle = Pulsar_Call_Screen.Per.mod_Per.Job_Titles.Administrator}
        Dim n As Integer = 0
        For i = 1 To 3
            Dim l = CType(Fill(New Location.Location__Detail, n), Location.Location__Detail)
            l.Loc_ID = 9100 + i : l.ID_Num = 910 + i : l.State_Initial = "" : l.Settings = ""
            Unload.Add(Location_Loaded(l))
        Next
        Accounts.Acc_List.Add(Own)
        Call_("Setup_Gridex")
        Call_("Setup_Special")
        Put("my_ID", 55L)
        Put("Selected_Account", Own)
    End Sub

    ''' <summary>The boot's accounts as mod_Accounts.Acc keeps them (by the old location number), from Acc_List.</summary>
    Private Shared Sub Accounts_Loaded()
        Asm.GetType("WelroTra.mod_Accounts", True).GetField("Acc").SetValue(Nothing, New Account_Manager)
    End Sub

    Private Function Call_(name As String, ParamArray args() As Object) As Object
        Try
            Return GetType(frm_Accounts).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(F, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    Private Sub Put(name As String, v As Object)
        GetType(frm_Accounts).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).SetValue(F, v)
    End Sub

    ''' <summary>What the button does once its question is answered Yes: assign mode, and the first request.</summary>
    Private Sub Start(nextName As String)
        Put("Assign_Mode", True)
        F.New_Account = New strucAccounts
        Call_(nextName)
    End Sub

    ''' <summary>The one request queued with this header, answered "True".</summary>
    Private Function Answer(header As Integer) As Accountsx.Account__Detail
        Dim r = Sent().Single(Function(x) x.header = header)
        r.Results = "True"
        Call_("Connection__Response__Action", r)
        Dim a As New Accountsx.Account__Detail
        a.DeCompile_v5(String.Copy(r.s(0)))
        Return a
    End Function

    Private Function Has_Account(loc As Integer) As String
        Dim gx = Ctl(Of Janus.Windows.GridEX.GridEX)(F, "gxAssigned")
        Return gx.GetRows().SelectMany(Function(g) g.GetChildRows()).Single(Function(x) CStr(x.Cells("ID").Value) = CStr(910 + loc)).Cells("Has Account").Text
    End Function

    <Fact>
    Public Sub Assign_Account_adds_the_account_at_each_other_location_one_reply_after_another()
        Accounts_Loaded()
        Call_("Show_Account__Special_Info")
        Assert.Equal("Yes", Has_Account(1))
        Start("Assign_Account__Add__Next")

        Dim second = Answer(5050)
        Assert.Equal(9102L, second.Loc_ID)
        Assert.Equal("Gate code 4411", second.Account_Notes)
        Dim third = Answer(5050)
        Assert.Equal(9103L, third.Loc_ID)
        Assert.Empty(Sent())
        Assert.Equal("Yes", Has_Account(3))
        Assert.True(Ctl(Of Janus.Windows.EditControls.UIButton)(F, "buttAssignAccount").Enabled)
        Unload.Add(Sub()
                       Accounts.Acc_List.RemoveAll(Function(x) x.UID = second.UID OrElse x.UID = third.UID)
                   End Sub)
    End Sub

    <Fact>
    Public Sub Update_Assigned_gives_each_location_s_account_the_selected_one_s_settings()
        Dim there As New Accountsx.Account__Detail With {.UID = Guid.NewGuid, .Acc_ID = 9202, .Account_Name = "Torsarix", .Account_Type = 4, .Loc_ID = 9103, .Loc_ID__Old = 913, .Account_Notes = "old"}
        Accounts.Acc_List.Add(there)
        Unload.Add(Sub() Accounts.Acc_List.Remove(there))
        Accounts_Loaded()
        Call_("Show_Account__Special_Info")
        Start("Assign_Account__Update__Next")

        Dim first = Answer(5061)
        Assert.Equal(Own.UID, first.UID)
        Dim copy = Answer(5061)
        Assert.Equal(there.UID, copy.UID)
        Assert.Equal(9103L, copy.Loc_ID)
        Assert.Equal(4, copy.Account_Type)
        Assert.Equal("Gate code 4411", copy.Account_Notes)
        Assert.Empty(Sent())
        Assert.Equal("Updated", Has_Account(3))
        Assert.True(Ctl(Of Janus.Windows.EditControls.UIButton)(F, "buttUpdateAssigned").Enabled)
    End Sub

    <Fact>
    Public Sub A_new_account_after_viewing_one_takes_none_of_its_charges_and_its_home_is_not_also_a_visible_location()
        ' An account as the account list loads it (Compile_v5 from the server), with an air charge.
        Own.Charge_Air = 45
        Dim viewed As New Accountsx.Account__Detail
        viewed.DeCompile_v5(Own.Compile_v5)
        Put("Selected_Account", viewed)
        Accounts_Loaded()
        Call_("Show_Account")
        Assert.Equal("45.00", Ctl(Of Windows.Forms.TextBox)(F, "txtCharge_Air").Text)
        Call_("buttNewAccount_Click", F, EventArgs.Empty)
        ' No location picked on the screen; the location selection fills the visible list in place.
        CType(GetType(frm_Accounts).GetField("Locs_Visible", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(F), List(Of Long)).AddRange({9102L, 9103L})
        Ctl(Of Windows.Forms.TextBox)(F, "txtName").Text = "Velmora"
        Call_("buttAddAccount_Click", F, EventArgs.Empty)

        Dim r = Sent().Single(Function(x) x.header = 5050)
        Dim a As New Accountsx.Account__Detail
        a.DeCompile_v5(String.Copy(r.s(0)))
        Assert.Equal("Velmora", a.Account_Name)
        Assert.Equal(0D, a.Charge_Air)
        Assert.Equal(9102L, a.Loc_ID)
        Assert.Equal("9103*", a.Locs_Vis)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        F.Dispose()
        Pulsar_Call_Screen.My_Settings.MeMe = MeMe_Was
        Accounts.Acc_List.Remove(Own)
        For Each u In Unload
            u()
        Next
        Asm.GetType("WelroTra.mod_Accounts", True).GetField("Acc").SetValue(Nothing, Acc_Was)
    End Sub
End Class
