Imports System.Reflection
Imports System.Windows.Forms
Imports WelroTra
Imports Xunit

' The Blue Phone detail's list filters and pull buttons, and the call screen's extra info when a
' locksmith quote is taken from the clipboard.
Public Class BluePhone_And_Extra_Info_Tests
    Public Sub New()
        Signed_In()
    End Sub

    ''' <summary>Two merged calls, from Ann Smith and Bob Jones: typing "ann" in Search lists Ann's call alone.</summary>
    <Fact>
    Public Sub The_Blue_Phone_Search_Lists_Only_The_Matching_Caller()
        Using f As New frm_BluePhone
            Dim calls(2) As frm_BluePhone.strucRealCall
            calls(1) = New frm_BluePhone.strucRealCall With {.DT_Stamp = Now, .Line = 242, .Caller_ID = "5045550101", .Caller_Name = "Ann Smith", .Dialed_Digits = ""}
            calls(2) = New frm_BluePhone.strucRealCall With {.DT_Stamp = Now, .Line = 242, .Caller_ID = "5045550102", .Caller_Name = "Bob Jones", .Dialed_Digits = ""}
            f.GetType().GetField("Real_Calls", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, calls)
            Ctl(Of TextBox)(f, "txtSearch").Text = "ann"
            Dim list = Ctl(Of ListView)(f, "lvCalls")
            Assert.Equal(1, list.Items.Count)
            Assert.Equal("Ann Smith", list.Items(0).SubItems(10).Text)
        End Using
    End Sub

    ''' <summary>Pull All Day turns itself off as well as Pull while its pull runs, and both come back when the list is filled.</summary>
    <Fact>
    Public Sub Pull_All_Day_Stays_Off_Until_Its_Pull_Ends()
        Using f As New frm_BluePhone
            f.Show()
            Dim pull = Ctl(Of Button)(f, "buttPull")
            Dim allDay = Ctl(Of Button)(f, "buttPullAllDay")
            f.GetType().GetMethod("buttPullAllDay_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {allDay, EventArgs.Empty})
            ' The worker hands the list to this thread (Invoke), so nothing has come back yet.
            Dim offWhilePulling = Not allDay.Enabled
            ' No phone service answers here: the pull ends at once with nothing read, and fills the list.
            Dim until = Now.AddSeconds(60)
            Do Until pull.Enabled OrElse Now > until
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
            Assert.True(pull.Enabled)
            Assert.True(offWhilePulling)
            Assert.True(allDay.Enabled)
        End Using
    End Sub

    ''' <summary>A quote taken from the clipboard with its replace flag set puts its notes in place of the typed ones; with the flag clear it adds them after.</summary>
    <Fact>
    Public Sub An_Imported_Quote_Replaces_The_Typed_Extra_Info_Only_When_Its_Flag_Says_So()
        Using f As New frm_CallScreen_New(frm_CallScreen_New.CallTypes.New_Call, New Call_old__Detail, "", "", Nothing, "", "", "", "", "", False, "", False, 1)
            Dim extra = Ctl(Of TextBox)(f, "txtExtra")
            Dim import = f.GetType().GetMethod("Check__LS_Import", BindingFlags.Instance Or BindingFlags.NonPublic)
            For Each x In {Tuple.Create("True", "Gate code 12"), Tuple.Create("False", "Typed Gate code 12")}
                extra.Text = "Typed"
                Clipboard.SetText(x.Item1 & "OY7s%Gate code 12OY7s%")
                ' The rest of the import (area, car, task) needs what the boot loads; the notes come first.
                Try
                    import.Invoke(f, Nothing)
                Catch ex As TargetInvocationException
                End Try
                Assert.Equal(x.Item2, extra.Text)
            Next
        End Using
    End Sub

    ''' <summary>A call forwarded to line 300: 120 s with 30 on hold before the forward, 200 s with 50 on hold after it. The remote time is the 150 s talked after the forward.</summary>
    <Fact>
    Public Sub A_Forwarded_Calls_Remote_Time_Leaves_Out_Hold_Only_Once()
        Using f As New frm_BluePhone
            f.Show()
            Dim list = Pulled(f, Leg("in", 0, 241, 1, 1, 30, 120, 300), Leg("fwd", 0, 300, 2, 3, 50, 200, 0))
            Assert.Equal(1, list.Items.Count)
            Assert.Equal("150", list.Items(0).SubItems(7).Text)
        End Using
    End Sub

    ''' <summary>A pull that finds one call, then a pull of a range with no calls: the second pull lists nothing, merged or broken down.</summary>
    <Fact>
    Public Sub A_Pull_That_Finds_No_Calls_Lists_None()
        Using f As New frm_BluePhone
            f.Show()
            Assert.Equal(1, Pulled(f, Leg("Answered", 410, 241, 1, 3, 0, 60, 0)).Items.Count)
            Dim list = Pulled(f)
            Assert.Equal(0, list.Items.Count)
            Ctl(Of CheckBox)(f, "cbBreakdown").Checked = True
            Assert.Equal(0, list.Items.Count)
        End Using
    End Sub

    ''' <summary>One answered call, listed as the screen opens and then broken down: each row has a value for every column, and the DNIS, hold and detail sit under their own headers.</summary>
    <Fact>
    Public Sub Each_Listed_Value_Sits_Under_Its_Own_Header()
        Using f As New frm_BluePhone
            f.Show()
            Dim list = Pulled(f, Leg("Answered", 410, 241, 1, 3, 30, 90, 0))
            For Each breakdown In {False, True}
                Ctl(Of CheckBox)(f, "cbBreakdown").Checked = breakdown
                Dim row = list.Items(0)
                Dim under = Function(header As String) row.SubItems(list.Columns.Cast(Of ColumnHeader).First(Function(c) c.Text = header).Index).Text
                Assert.Equal(list.Columns.Count, row.SubItems.Count)
                Assert.Equal("8775550100", under("DNIS"))
                Assert.Equal("30", under("Hold Length"))
                Assert.Equal("Answered", under("Detail"))
            Next
        End Using
    End Sub

    ''' <summary>One call leg as the phone service writes it, from Ann Smith (5045550101) on 877-555-0100.</summary>
    Private Function Leg(detail As String, station As Integer, line As Integer, entry As Integer, exitType As Integer, hold As Integer, length As Integer, forwardedTo As Integer) As String
        Return String.Join("hg95ks", {"2024-03-05 10:15:00", station, detail, "5045550101", "Ann Smith", "Metairie", "8775550100", 5, hold, length, line, entry, exitType, "False", line, "", forwardedTo})
    End Function

    ''' <summary>Pulls a half hour with the phone service answering with the given legs, and returns the list once the pull has filled it.</summary>
    Private Function Pulled(f As frm_BluePhone, ParamArray legs() As String) As ListView
        Dim port = New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        port.Start()
        Dim url = "http://127.0.0.1:" & CType(port.LocalEndpoint, Net.IPEndPoint).Port & "/"
        port.Stop()
        Dim http As New Net.HttpListener
        http.Prefixes.Add(url)
        http.Start()
        Dim reply = Text.Encoding.UTF8.GetBytes("<s:Envelope xmlns:s=""http://schemas.xmlsoap.org/soap/envelope/""><s:Body><blue_phone__GetDataResponse xmlns=""http://dormetix.faxservice.example/services/misc/""><blue_phone__GetDataResult>" & String.Join("juAfj4", legs) & "</blue_phone__GetDataResult></blue_phone__GetDataResponse></s:Body></s:Envelope>")
        Dim serve As New Threading.Thread(Sub()
                                              Try
                                                  Do
                                                      Dim x = http.GetContext()
                                                      x.Response.ContentType = "text/xml; charset=utf-8"
                                                      x.Response.OutputStream.Write(reply, 0, reply.Length)
                                                      x.Response.Close()
                                                  Loop
                                              Catch
                                              End Try
                                          End Sub) With {.IsBackground = True}
        serve.Start()
        ' Each thread makes its own service (My.WebServices), with the address from this setting.
        Dim was = Settings()("TPop_Dormetix_Service1")
        Try
            Settings()("TPop_Dormetix_Service1") = url
            Ctl(Of DateTimePicker)(f, "dtpStart").Value = #3/5/2024 10:00:00 AM#
            Ctl(Of DateTimePicker)(f, "dtpEnd").Value = #3/5/2024 10:30:00 AM#
            Dim pull = Ctl(Of Button)(f, "buttPull")
            f.GetType().GetMethod("buttPull_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {pull, EventArgs.Empty})
            Dim until = Now.AddSeconds(60)
            Do Until pull.Enabled OrElse Now > until
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
            Assert.True(pull.Enabled)
            Return Ctl(Of ListView)(f, "lvCalls")
        Finally
            Settings()("TPop_Dormetix_Service1") = was
            http.Close()
        End Try
    End Function
End Class
