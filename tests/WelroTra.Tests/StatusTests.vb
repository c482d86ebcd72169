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
End Class
