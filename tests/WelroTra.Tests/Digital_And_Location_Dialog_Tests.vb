Imports System.Net
Imports System.Reflection
Imports System.Windows.Forms
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' A digital offer's answer when the call screen is gone, a Swoop GPS ping's account options, and
' the single-location dialog's Accept before a pick.
Public Class Digital_And_Location_Dialog_Tests
    Public Sub New()
        Signed_In()
    End Sub

    ''' <summary>A LanneRo accept whose call screen was closed before the club's answer came: the worker ends quietly and still reports the status.</summary>
    <Fact>
    Public Sub A_LanneRo_Answer_After_The_Call_Screen_Closed_Does_Not_Throw()
        Dim f As New frm_CallScreen_New(frm_CallScreen_New.CallTypes.Digital, New Call_old__Detail, "", "", Nothing, "", "", "", "", "", False, "", False, 1)
        Dim di As New Digital.NewCall_Interface(f)
        f.Dispose()
        Dim dt = GetType(Digital.NewCall_Interface).GetNestedType("DSettings", BindingFlags.NonPublic)
        Dim o = Activator.CreateInstance(dt)
        dt.GetField("Keys").SetValue(o, "2015***Ford")
        Dim run = GetType(Digital.NewCall_Interface).GetMethod("Process__LanneRo__Thread", BindingFlags.Instance Or BindingFlags.NonPublic)
        Sent()
        Dim ex = Record.Exception(Sub() run.Invoke(di, {o}))
        Assert.Null(ex)
        Assert.Equal(CInt(WCF_Engine.xPacket.Digital__Status), Sent().Single().header)
    End Sub
End Class
