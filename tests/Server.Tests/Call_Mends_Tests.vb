Imports System.Reflection
Imports System.Windows.Forms
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' A closed call's invoice number changed from its view is the one stored and shown on reopening.
Partial Public Class ServerTests

    <Fact>
    Public Sub A_Closed_Calls_New_Invoice_Number_Is_Stored_With_Its_Close_Packet()
        Signed_In()
        Dim c = Closed_Call("Invoice Caller")
        ' The view's Invoice Number button, answered "501" in its InputBox.
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               Dim box = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) TypeOf x IsNot frm_CallScreen_New)
                               If box Is Nothing Then Return
                               t.Stop()
                               box.Controls.OfType(Of TextBox).Single().Text = "501"
                               box.AcceptButton.PerformClick()
                           End Sub
        Dim ctx = Threading.SynchronizationContext.Current
        Using f As New frm_CallScreen_New(c, frm_CallScreen_New.CallTypes.Archived)
            t.Start()
            f.GetType().GetMethod("buttChangeInvoice_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {Nothing, EventArgs.Empty})
        End Using
        ' The screen's WinForms context off the test's thread: under Mono an engine call made with it can wait out its timeout.
        Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        ' The change (210) queued for the engine's thread (which only the program's start runs), sent as that thread sends it.
        Assert.True(Send_Queued(Queued().Last(Function(x) x.header = 210)))
        Dim back = Opened(c.Call_UID)
        Assert.Equal(501L, back.InvoiceNum)
        ' The rest of the close packet stays as the close left it.
        Assert.Equal("ADMIN", back.Disp_Closed)
    End Sub

    <Fact>
    Public Sub Tow_Paste_Fills_The_Fields_After_A_Label_With_No_Value()
        Signed_In()
        ' A tow sheet whose job description and city are blank: the labels still match, and the
        ' fields after them are filled.
        Clipboard.SetText(String.Join(vbNewLine, {"Job: 7001", "Job Description:", "Address 1: 12 Main St", "Address 2: N/A", "City: ", "Cross Street 1: Oak Ave"}))
        ' The paste ends with its reminder box, closed here.
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               Dim box = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) TypeOf x IsNot frm_CallScreen_New)
                               If box Is Nothing Then Return
                               t.Stop()
                               box.Close()
                           End Sub
        Dim ctx = Threading.SynchronizationContext.Current
        Using f As New frm_CallScreen_New(frm_CallScreen_New.CallTypes.Digital, New Call_old__Detail, "", "", Nothing, "", "", "", "", "", False, "", True, 1)
            Threading.SynchronizationContext.SetSynchronizationContext(ctx)
            t.Start()
            f.GetType().GetMethod("buttTowPaste_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {Nothing, EventArgs.Empty})
            Assert.Equal("12 Main St", CType(Member(f, "txtAddress"), TextBox).Text)
            Assert.Equal("Oak Ave", CType(Member(f, "txtCross1"), TextBox).Text)
        End Using
        Threading.SynchronizationContext.SetSynchronizationContext(ctx)
    End Sub
End Class
