Imports WelroTra.PRIRELOR.Calls
Imports Xunit
Imports Call_Status = Pulsar_Call_Screen.Call_Status

' Calls.Mgr: the active calls the Syncer's changes are applied to (no board is shown here, so only
' the list is exercised). Each test works on its own calls and takes them off again.
Public Class CallManagerTests
    Implements IDisposable
    Private Const Mgr_Type As String = "WelroTra.PRIRELOR.Calls.Mgr"
    Private ReadOnly made As New List(Of Guid)

    Private Function Record(id As Long, Optional phone As String = "5045550100", Optional configure As Action(Of Call__Detail) = Nothing) As Call__Detail
        Dim c As New Call__Detail With {.Call_UID = Guid.NewGuid, .Call_ID = id, .Cus_Name = "Customer " & id,
                                        .Phone_CallBack = phone, .Task = "LS.Lockout", .Loc_ID = 5,
                                        .Status = Call_Status.Dispatched, .RCPO = "PO" & id, .Account__Tracking_ID = "TR" & id & "*x"}
        If configure IsNot Nothing Then configure(c)
        made.Add(c.Call_UID)
        Return c
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each uid In made
            Mgr.Remove__Entry(uid)
        Next
    End Sub

    <Fact>
    Public Sub New_entry_is_held_once_and_found_by_uid_id_and_club_reference()
        Dim c = Record(900001)
        Mgr.New__Entry(c.Compile_5())
        Dim held = Mgr.New__Entry(c.Compile_5())

        Assert.Equal(1, Mgr.Active_Call__List().FindAll(Function(x) x.Call_UID = c.Call_UID).Count)
        Assert.Same(held, Mgr.Get__Call(c.Call_UID))
        Assert.Equal(c.Call_UID, Mgr.Get__Call(900001L).Call_UID)
        Assert.True(Mgr.Call_Exists(c.Call_UID))
        Assert.Equal(c.Call_UID, Mgr.get__Call_by_RC_ID("PO900001").Call_UID)
        Assert.Equal(c.Call_UID, Mgr.get__Call_by_RC_ID("TR900001").Call_UID)
        Assert.Null(Mgr.get__Call_by_RC_ID(""))
    End Sub

    ''' <summary>A changed call is read into the object already held, so open call screens see the change.</summary>
    <Fact>
    Public Sub Update_entry_changes_the_held_call_in_place_or_adds_an_unknown_one()
        Dim c = Record(900002)
        Dim held = Mgr.New__Entry(c.Compile_5())
        c.Cus_Name = "Changed"
        c.Status = Call_Status.Enroute
        Mgr.Update__Entry(c.Compile_5())

        Assert.Same(held, Mgr.Get__Call(c.Call_UID))
        Assert.Equal("Changed", held.Cus_Name)
        Assert.Equal(Call_Status.Enroute, held.Status)

        Dim unknown = Record(900003)
        Mgr.Update__Entry(unknown.Compile_5())
        Assert.True(Mgr.Call_Exists(unknown.Call_UID))
    End Sub

    ''' <summary>A call that leaves the board is no longer found by its number, and its number counts as an old caller's.</summary>
    <Fact>
    Public Sub Removed_call_is_gone_and_its_number_is_remembered_as_old()
        Dim c = Record(900004, "(504) 555-0199")
        Mgr.New__Entry(c.Compile_5())
        Assert.Equal(c.Call_UID, CType(Friend_Call(Mgr_Type, "check_Number", "5550199"), Guid))
        Assert.False(CBool(Friend_Call(Mgr_Type, "Check_Phone_Number_Is_Old", "5550199")))

        Mgr.Remove__Entry(900004L)

        Assert.False(Mgr.Call_Exists(c.Call_UID))
        Assert.Null(Mgr.Get__Call(900004L))
        Assert.Equal(Guid.Empty, CType(Friend_Call(Mgr_Type, "check_Number", "5550199"), Guid))
        Assert.True(CBool(Friend_Call(Mgr_Type, "Check_Phone_Number_Is_Old", "5550199")))
    End Sub

    ''' <summary>A tech's status change stamps its time and names the tech; a status-only change keeps the tech.</summary>
    <Fact>
    Public Sub Status_change_stamps_its_time_and_names_the_tech()
        Dim c = Record(900005)
        Dim held = Mgr.New__Entry(c.Compile_5())
        Dim before = Now.ToUniversalTime.AddSeconds(-1)

        Mgr.Update__Status(c.Call_UID, "T42(}F0extra", 0, Call_Status.Accepted, False, 25)
        Assert.Equal(Call_Status.Accepted, held.Status)
        Assert.Equal("T42", held.Tech_Direct)
        Assert.Equal(25, held.ETA_Updates)
        Assert.True(held.StatusGMTDate.JobAccepted >= before)

        Mgr.Update__Status(Guid.Empty, "T99", 900005, Call_Status.On_Site, True, 0)
        Assert.Equal(Call_Status.On_Site, held.Status)
        Assert.Equal("T42", held.Tech_Direct)
        Assert.True(held.StatusGMTDate.Arrived >= before)

        Mgr.Cancel_Call(900005L)
        Assert.True(held.Cancelled)
    End Sub
End Class
