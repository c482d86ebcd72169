Imports Xunit
Imports Call_Status = Pulsar_Call_Screen.Call_Status
Imports G = WelroTra.Gen.Gen

' Gen: status and job-title names. The accounting screens fill their status box with GetStatus
' (or _v2) and read the chosen text back with GetStatus_Num (or _v2) into the call's Status.
Public Class StatusTests

    <Fact>
    Public Sub Status_names_read_back_to_their_codes()
        For code As Integer = 0 To 255
            Dim name As String = G.GetStatus(CByte(code))
            If name <> "" AndAlso name <> "Message" AndAlso name <> "Server Completed" Then
                Assert.True(code = G.GetStatus_Num(name), name & " reads back as " & G.GetStatus_Num(name) & ", not " & code)
            End If
            Dim name2 As String = G.GetStatus_v2(CByte(code))
            If name2 <> "" AndAlso name2 <> "Message" AndAlso name2 <> "Server Completed" Then
                Assert.True(code = G.GetStatus_Num_v2(name2), name2 & " reads back (v2) as " & G.GetStatus_Num_v2(name2) & ", not " & code)
            End If
        Next
        ' The call statuses both screens show are named.
        For Each s In {Call_Status.Dispatched, Call_Status.Accepted, Call_Status.Enroute, Call_Status.On_Site,
                       Call_Status.Completed, Call_Status.Canceled, Call_Status.GOA, Call_Status.Void,
                       Call_Status.Quote, Call_Status.NO_Pay, Call_Status.GOA_NO_Pay, Call_Status.Repair_Fee}
            Assert.NotEqual("", G.GetStatus(s))
        Next
        Assert.Equal("GOA/Dead Call", G.GetStatus_v2(Call_Status.GOA))
    End Sub

    ''' <summary>The personnel screens show Get_Title for a JobTitle that holds a Titles value.</summary>
    <Fact>
    Public Sub Job_title_names_match_the_Titles_codes()
        For Each t As G.Titles In [Enum].GetValues(GetType(G.Titles))
            Assert.Equal(t.ToString().Replace("_", " "), G.Get_Title(CByte(t)))
        Next
        Assert.Equal("", G.Get_Title(12))
    End Sub

    ''' <summary>
    ''' An adjustment the call carries, which its master account also checks by default
    ''' on a live close, shows twice in the close screen's list but goes into the close packet once.
    ''' </summary>
    <Fact>
    Public Sub Close_call_puts_an_adjustment_also_checked_by_the_account_into_the_packet_once()
        Signed_In()
        Dim n As Integer = 0
        Dim loc = CType(Fill(New WelroTra.PRIRELOR.Location.Location__Detail, n), WelroTra.PRIRELOR.Location.Location__Detail)
        loc.Loc_ID = 9056 : loc.ID_Num = 956 : loc.Auth_Adj = "" : loc.Settings = "" : loc.MA_ID = 9056
        Dim fuel As New WelroTra.PRIRELOR.Accounting.Auth_Adjustment__Detail With {.Title = "Fuel", .Amount = "15", .ID = Guid.NewGuid,
                                                                                   .Selectable__Closeout = True, .Default_Checked_On_Live_Call_Complete = True}
        Dim ma As New WelroTra.PRIRELOR.Master_Account.Master_Account__Detail With {.Title = "Day Towing", .AutoNum = 9056, .Auth_Adjustments = fuel.Compile_Setting}
        WelroTra.PRIRELOR.Master_Account.MA_Mgr.Master_Accounts.Add(ma)
        Dim unload = Location_Loaded(loc)
        Try
            Right_Clicked(New WelroTra.PRIRELOR.Calls.Call__Detail With {.Call_UID = Guid.NewGuid, .Call_ID = 910056, .Loc_ID = 9056, .Task = "CDU",
                                                                        .RCName = "", .Auth_Adj = fuel.Compile_Call})
            Friend_Call(Menu_Type, "menu__Close_Job", Nothing, EventArgs.Empty)
            Dim f = System.Windows.Forms.Application.OpenForms.OfType(Of WelroTra.frm_CloseCall)().Last()
            Try
                Dim rows = Ctl(Of Janus.Windows.GridEX.GridEX)(f, "gxAA").GetRows()
                Assert.Equal(2, rows.Count(Function(r) CStr(r.Cells("Auth Adj").Value) = "Fuel" AndAlso CBool(r.Cells("Selected").Value)))
                Dim packet = CStr(f.GetType().GetMethod("Fetch_Auth_Adj", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, Nothing))
                Dim charged As New List(Of String)
                Do Until String.IsNullOrEmpty(packet)
                    Dim a As New WelroTra.PRIRELOR.Accounting.Auth_Adjustment__Detail
                    a.Decompile_Call(packet)
                    charged.Add(a.Title & " " & a.Amount)
                Loop
                Assert.Equal({"Fuel 15"}, charged)
            Finally
                f.Close()
            End Try
        Finally
            unload()
            WelroTra.PRIRELOR.Master_Account.MA_Mgr.Master_Accounts.Remove(ma)
        End Try
    End Sub
End Class
