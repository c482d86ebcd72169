''' <summary>
''' Plots a list of call records as map push pins. The constructor copies the caller's array of up
''' to 500 call details into the form. Refresh_Map takes the state from the first record's location:
''' it first checks the Locs table, then a fixed list of names, and finally asks the user. It then
''' tries to pin each record that has a customer name, counts the successes and failures, and
''' reports both counts.
''' </summary>
Public Class frm_CallSearch_MapPointIt
    Private tCallSearch(500) As Call_old__Detail
    '==============================================================[ Form Init ]=========================================================
    Sub New(ByVal tCS)

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Dim i As Integer
        ' Copies indices 1 through 500 only, so the passed array must reach index 500 and slot 0
        ' stays empty.
        For i = 1 To 500
            tCallSearch(i) = tCS(i)
        Next i
    End Sub

    '==============================================================[ Form Init ]=========================================================
    Private Sub frm_CallSearch_MapPointIt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Refresh_Map()
        Dim i As Integer
        Dim M As Integer = 0
        Dim PushPin_State As String
        Dim NoOfNotPlot As Integer = 0
        PushPin_State = ""
        ' The first location whose name matches the first call's Loc supplies the state initial,
        ' and the search stops there.
        For i = 1 To Locs.Location.GetUpperBound(0)
            If Locs.Location(i).Loc_Name = tCallSearch(1).Loc Then
                PushPin_State = Locs.Location(i).State_Initial
                Exit For
            End If
        Next i

        ' These fixed names override whatever the table lookup found for the same location.
        If tCallSearch(1).Loc = "Houston" Then PushPin_State = "tx"
        If tCallSearch(1).Loc = "New Orleans" Then PushPin_State = "la"
        If tCallSearch(1).Loc = "Lafayette" Then PushPin_State = "la"
        If tCallSearch(1).Loc = "Baton Rouge" Then PushPin_State = "la"

        If tCallSearch(1).Loc = "Las Vegas" Then PushPin_State = "nv"
        If tCallSearch(1).Loc = "Kane" Then PushPin_State = "il"
        If tCallSearch(1).Loc = "DuPage" Then PushPin_State = "il"
        If tCallSearch(1).Loc = "Will" Then PushPin_State = "il"
        If tCallSearch(1).Loc = "Sacramento" Then PushPin_State = "ca"


        ' Asks the user only when neither source gave a state. A cancelled or blank answer skips
        ' plotting and shows no message.
        If PushPin_State = "" Then
            PushPin_State = InputBox("Enter State Init", "State Name")
        End If

        If PushPin_State <> "" Then
            ' Records with no customer name are counted in neither total. For example, three named
            ' records with two successful pins report 2 plotted and 1 not plotted.
            For i = 1 To UBound(tCallSearch)
                If tCallSearch(i).Cus_Name <> "" Then
                    If Push_In_Pin(tCallSearch(i).Address, tCallSearch(i).LocCity, PushPin_State, tCallSearch(i).Cus_Name, tCallSearch(i).Status) Then
                        M += 1
                    Else
                        NoOfNotPlot += 1
                    End If
                End If
            Next i
            MsgBox(M & " points plotted" & vbCrLf & NoOfNotPlot & " points could NOT plot", , "Push Pin")
        End If
    End Sub

    Private Function Push_In_Pin(ByVal TheStreet As String, ByVal City As String, ByVal state As String, ByVal CustomerName As String, ByVal Status As Byte) As Boolean

    End Function

    Private Sub frm_CallSearch_MapPointIt_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    Private Sub frm_CallSearch_MapPointIt_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

    End Sub
End Class
