Imports System.Reflection
Imports System.Threading
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' The seed's past closed call at Springfield gives the location panel's test calls
' (CallGenerator, its customer by 98000; a business for Bus.LS) a customer from the first run.
Partial Public Class ServerTests

    <Fact>
    Public Sub Each_Kind_Of_Test_Call_Is_Made_On_Every_Click_From_The_Seed()
        Signed_In()
        Dim loc = Location_Record()
        Loc_List().Add(loc)
        ' The board's Map_Manager.Setup: no zone maps yet.
        If Mapping.Map_Manager.Map_List_v2 Is Nothing Then Mapping.Map_Manager.Map_List_v2 = New List(Of Mapping.Zone_Map__Detail)
        Dim requests = Queued()
        Dim td As New cls_TripleDes(Server_Fixture.TPop_Setting("TripleDES_Key"))
        ' The new calls (202) queued for the engine's thread (which only the program's start runs), taken under its lock.
        Dim sent = Function()
                       SyncLock requests
                           Return requests.Where(Function(x) x.header = 202).ToList()
                       End SyncLock
                   End Function
        Dim made As New List(Of Calls.Call__Detail)
        Try
            ' The panel's "Call" once, then its "LS" (a random locksmith kind) until each kind came up.
            For i = 0 To 80
                Dim n = sent().Count
                GetType(Calls.CallGenerator).GetMethod("Create", BindingFlags.Static Or BindingFlags.NonPublic).Invoke(Nothing, {i = 0, 1L})
                Dim until = Now.AddSeconds(10)
                Do While sent().Count = n AndAlso Now < until
                    Thread.Sleep(20)
                Loop
                Assert.True(sent().Count > n, "click " & i & " made no call after " & String.Join(", ", made.Select(Function(x) x.Task)))
                Dim c As New Calls.Call__Detail
                c.DeCompile_5(td.Decrypt_B64(sent().Last().s(0)))
                made.Add(c)
                If {"CDU", "Auto.LS", "Bus.LS", "Res.LS"}.All(Function(t) made.Any(Function(x) x.Task = t)) Then Exit For
            Next
        Finally
            Loc_List().Remove(loc)
        End Try
        Assert.Equal(9, made(0).Job_Stage)
        Assert.Equal("Lincoln Hardware", made.First(Function(x) x.Task = "Bus.LS").Business)
    End Sub
End Class
