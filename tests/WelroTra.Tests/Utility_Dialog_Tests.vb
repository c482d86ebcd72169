Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' The photo crop of the personnel Pictures tab, and the Navigator window fed by the board's new
' calls.
Public Class Utility_Dialog_Tests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test in this class starts signed in.
    ''' </summary>
    Public Sub New()
        Signed_In()
    End Sub

    <Fact>
    Public Sub A_Cropped_Headshot_Is_The_Stored_Size()
        ' uc_Personnel's New Headshot: a 400x300 photo through Image_Crop (243 high, 153 wide), zoomed once, then Save.
        Using bm As New Bitmap(400, 300), f As New Image_Crop(bm, 243, 153)
            ' Showing the form lets PerformClick act, since it only clicks a button that can be
            ' selected.
            f.Show()
            CType(f.Controls.Find("buttZoomIn", True).Single(), Button).PerformClick()
            CType(f.Controls.Find("buttSave", True).Single(), Button).PerformClick()
            Assert.Equal(DialogResult.OK, f.DialogResult)
            ' Size takes width first, so the crop's 243 high by 153 wide reads back as (153, 243).
            Assert.Equal(New Size(153, 243), f.target_image.Size)
        End Using
    End Sub

    <Fact>
    Public Sub A_New_Locksmith_Call_On_The_Board_Is_Listed_In_The_Open_Navigator()
        Dim board = Calls.Mgr.Call_Board
        ' A fresh board stands in for the shared one, which is kept in board and put back in
        ' Finally.
        Calls.Mgr.Call_Board = New frm_CallList_v6
        ' Reading Handle forces the test board's window to be created before any calls arrive.
        Calls.Mgr.Call_Board.Handle.ToInt64()
        ' The board's View -> Navigator Window.
        Friend_Call("WelroTra.PRIRELOR.Core", "Open_Navitagor_Window")
        Dim nav = CType(GetType(Core).GetField("Navitagor_Window", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing), frm_Navigator)
        Dim ls As New Calls.Call__Detail With {.Call_UID = Guid.NewGuid, .Call_ID = 930001, .Loc_ID = 1, .Cus_Name = "Lena Lock", .Task = "Auto.LS", .Task_ID = "*Auto.LS*"}
        Dim cdu As New Calls.Call__Detail With {.Call_UID = Guid.NewGuid, .Call_ID = 930002, .Loc_ID = 1, .Cus_Name = "Carl Dunn", .Task = "CDU", .Task_ID = "*CDU*"}
        Try
            ' Calls go in as compiled records through the manager.
            Calls.Mgr.New__Entry(ls.Compile_5())
            Calls.Mgr.New__Entry(cdu.Compile_5())
            Dim rows = CType(nav.Controls.Find("gx", True).Single(), Janus.Windows.GridEX.GridEX).GetRows()
            ' Only the "Auto.LS" call is expected; the CDU call must stay off the Navigator.
            Assert.Equal({"Lena Lock"}, rows.Select(Function(r) CStr(r.Cells("Customer Name").Value)).ToArray)
        Finally
            ' Calls.Mgr's list is shared static state, so both calls are taken out even when the
            ' assert fails.
            Calls.Mgr.Remove__Entry(ls.Call_UID)
            Calls.Mgr.Remove__Entry(cdu.Call_UID)
            nav.Close()
            Calls.Mgr.Call_Board.Dispose()
            Calls.Mgr.Call_Board = board
        End Try
    End Sub
End Class
