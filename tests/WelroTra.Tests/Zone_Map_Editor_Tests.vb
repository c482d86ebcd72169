Imports System.Reflection
Imports System.Windows.Forms
Imports WelroTra.PRIRELOR
Imports Xunit

' The zone editor's pin editing with Ctrl held.
Public Class Map_Print_Version_Tests
    Public Sub New()
        Signed_In()
    End Sub

    ''' <summary>
    ''' Holds Ctrl down as Mono's keyboard state keeps it (X11Keyboard.key_state_table), which
    ''' Control.ModifierKeys and so My.Computer.Keyboard read.
    ''' </summary>
    Private Shared Sub Hold_Ctrl(down As Boolean)
        Dim swf = GetType(Control).Assembly
        Dim kb = swf.GetType("System.Windows.Forms.XplatUIX11", True).GetField("Keyboard", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        Dim table = CType(kb.GetType().GetField("key_state_table", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(kb), Byte())
        table(Keys.ControlKey) = If(down, CByte(&H80), CByte(0))
    End Sub

    ''' <summary>The mouse moves over the zone map with Ctrl held in pin edit mode before any polygon is picked.</summary>
    <Fact>
    Public Sub Ctrl_Mouse_Move_In_Pin_Edit_With_No_Polygon_Picked_Goes_On()
        ' The boot's Map_Manager.Setup: no zone maps yet.
        If Mapping.Map_Manager.Map_List Is Nothing Then Mapping.Map_Manager.Map_List = New List(Of Mapping.Map_Manager__Detail)
        If Mapping.Map_Manager.Map_List_v2 Is Nothing Then Mapping.Map_Manager.Map_List_v2 = New List(Of Mapping.Zone_Map__Detail)
        Dim f As New frm_Map_Editor_v2(New Location.Location__Detail, False)
        Try
            f.Show()
            Ctl(Of RadioButton)(f, "rbMap_EditPins").Checked = True
            Hold_Ctrl(True)
            Assert.True(My.Computer.Keyboard.CtrlKeyDown)
            Try
                f.GetType().GetMethod("map__Mouse_Move", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {Nothing, New System.Windows.Input.MouseEventArgs})
            Catch ex As TargetInvocationException
                Throw ex.InnerException
            End Try
        Finally
            Hold_Ctrl(False)
            f.Close()
        End Try
    End Sub
End Class
