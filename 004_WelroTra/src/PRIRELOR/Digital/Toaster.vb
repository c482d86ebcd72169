' Places digital-item popups in a grid of screen slots and tracks which slots are taken. Setup
' sizes the grid from the primary screen and must run before Show_Digital, because it allocates
' Slot_Used. Show_Digital parses the header, claims the first free slot, shows a popup there and
' plays an alert. Reclaim_Slot frees a slot for reuse.
Namespace PRIRELOR.Digital
Public Class Toaster
    Private Shared Slot_Used As Boolean(,)
    Private Shared screenWidth As Integer
    Private Shared screenHeight As Integer
    Private Shared stackCount As Integer
    Private Shared colCount As Integer
    Private Const Popup_Height As Integer = 132
    Private Const Popup_Width As Integer = 371

    Public Shared Sub Setup()
        screenWidth = Screen.PrimaryScreen.Bounds.Width
        screenHeight = Screen.PrimaryScreen.Bounds.Height
        ' Integer division truncates: 1080 \ 132 gives 8, and 1920 \ 371 - 1 gives 4.
        stackCount = screenHeight \ Popup_Height
        colCount = screenWidth \ Popup_Width - 1
        ' VB array bounds are inclusive upper bounds, so the grid is colCount + 1 columns by
        ' stackCount + 1 rows, which matches the 0 To loops here and in Show_Digital.
        Slot_Used = New Boolean(colCount, stackCount) {}
        For Row As Integer = 0 To stackCount
            For Col As Integer = 0 To colCount
                Slot_Used(Col, Row) = False
            Next
        Next
    End Sub

    Public Shared Sub Show_Digital(Vendor_ID As String, Digital_UID As System.Guid, Loc_ID As Long, Header_Goodies As String, Digital_Account As Account__Detail)
        Dim Start_Time, End_Time As DateTime
        Dim Detail_1 As String = ""
        Dim Detail_2 As String = ""
        Dim Title As String = ""
        Dim Remaining_Seconds As Integer
        Dim Detail_3 As String = ""
        Dim Detail_4 As String = ""
        Dim Detail_5 As String = ""

        ' An empty or null header shows nothing and records no title.
        If Not String.IsNullOrEmpty(Header_Goodies) Then
            Start_Time = Date_TS.set_SDT(Cut(Header_Goodies, "p{b_"))
            End_Time = Date_TS.set_SDT(Cut(Header_Goodies, "p{b_"))
            Dim Timeout_Seconds As Integer = sInt(Cut(Header_Goodies, "p{b_"))
            Detail_1 = Cut(Header_Goodies, "p{b_")
            Detail_2 = Cut(Header_Goodies, "p{b_")
            Title = Cut(Header_Goodies, "p{b_")
            Detail_3 = Cut(Header_Goodies, "p{b_")
            Detail_4 = Cut(Header_Goodies, "p{b_")
            Detail_5 = Cut(Header_Goodies, "p{b_")

            ' Time left is the timeout minus the seconds between the two header times, less two: a
            ' timeout of 30 with times 5 seconds apart gives 23.
            Remaining_Seconds = CInt(Timeout_Seconds - DateDiff(DateInterval.Second, Start_Time, End_Time) - 2)

            If RSO.Floater_Active Then
                RSO.Title_List.Add(New Title__Detail With {.Digital_UID = Digital_UID, .Title = Title, .Account = Digital_Account.Account, .Location = Digital_Account.Loc_Name})
            End If

            ' The search is column-major, so column 0 fills top to bottom first; when every slot
            ' is taken, nothing is shown and no alert plays.
            For Col As Integer = 0 To colCount
                For Row As Integer = 0 To stackCount
                    If Not Slot_Used(Col, Row) Then
                        Slot_Used(Col, Row) = True
                        Dim Popup As New frm_Digital_Popup
                        Dim Popup_Top As Integer
                        ' Column 0 sits at the right edge and later columns step leftward: on a
                        ' 1920-wide screen column 0 is at 1549 and column 1 is at 1178.
                        Dim Popup_Left As Integer = screenWidth - Col * Popup_Width - Popup_Width
                        Popup.Left = Popup_Left
                        Popup_Top = 100 + Row * 102
                        Popup.Top = Popup_Top
                        Popup.Setup(Col, Row, Loc_ID, Vendor_ID, Digital_UID, Remaining_Seconds, Digital_Account, Detail_1, Detail_2, Title, Detail_3, Detail_4, Detail_5)
                        Popup.Visible = True
                        RSO.Play_Alert()
                        Return
                    End If
                Next
            Next
        End If
    End Sub

    Public Shared Sub Reclaim_Slot(x As Integer, y As Integer)
        Slot_Used(x, y) = False
    End Sub
End Class
End Namespace
