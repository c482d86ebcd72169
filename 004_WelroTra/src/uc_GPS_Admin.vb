' Shows the GPS keys of one selected location in a Janus GridEX grid, and lets the user start a
' free trial. Each load or activation shows a status label, disables the grid and trial button,
' and runs on a new background thread. GPS_Keys__Finished takes a string of serialized records,
' decodes each with the nested GPS__Keys class into a grid row, and then re-enables the controls.
' After an activation finishes, GPS_Keys__Activate__Finished reloads the grid for the same stored
' location.
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR

Public Class uc_GPS_Admin
    Inherits System.Windows.Forms.UserControl
    Private Selected_Location As Location.Location__Detail
    Private Sub uc_GPS_Admin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim GGC As GridEXColumn

        ' Columns are built in code on a new root table; GPS_Keys__Finished fills cells by these
        ' same names, so renaming one here breaks that lookup.
        gxGPS.RootTable = New GridEXTable

        GGC = New GridEXColumn("ID")
        GGC.Visible = False
        gxGPS.RootTable.Columns.Add(GGC)

        GGC = New GridEXColumn("Created On")
        gxGPS.RootTable.Columns.Add(GGC)

        GGC = New GridEXColumn("Created By")
        gxGPS.RootTable.Columns.Add(GGC)

        GGC = New GridEXColumn("Status")
        gxGPS.RootTable.Columns.Add(GGC)

        GGC = New GridEXColumn("Device ID")
        gxGPS.RootTable.Columns.Add(GGC)

        GGC = New GridEXColumn("Employee")
        gxGPS.RootTable.Columns.Add(GGC)

        GGC = New GridEXColumn("Notes")
        gxGPS.RootTable.Columns.Add(GGC)
    End Sub
    ''' <summary>
    ''' Keeps the location so the parameterless overload can reload it; the grid and trial button
    ''' stay disabled until GPS_Keys__Finished or GPS_Keys__Activate__Finished re-enables them.
    ''' </summary>
    Public Sub Start_Load(ByRef Loc As Location.Location__Detail)
        Selected_Location = Loc

        lblGPS_Loading.Text = "Loading, Please Wait..."
        lblGPS_Loading.Visible = True
        GPS_Enable(False)
        gxGPS.ClearItems()

        Dim Loading_Thread As Threading.Thread

        Loading_Thread = New Threading.Thread(AddressOf GPS_Keys__Thread)
        Loading_Thread.Start()

    End Sub
    Public Sub Start_Load()
        ' Does nothing until a location has been set by the other overload.
        If Not IsNothing(Selected_Location) Then
            lblGPS_Loading.Text = "Loading, Please Wait..."
            lblGPS_Loading.Visible = True
            GPS_Enable(False)
            gxGPS.ClearItems()

            Dim Loading_Thread As Threading.Thread

            Loading_Thread = New Threading.Thread(AddressOf GPS_Keys__Thread)
            Loading_Thread.Start()
        End If
    End Sub
    Private Sub GPS_Keys__Thread()
    End Sub
    Private Sub GPS_Enable(ByVal enable As Boolean)
        gxGPS.Enabled = enable
        buttGPS_Trial.Enabled = enable
    End Sub
    Private Sub GPS_Keys__Error()
        lblGPS_Loading.Text = "Could not connect to the Pulsar Server"
    End Sub
    ''' <summary>
    ''' Same signature as GPS_Keys__Finished, for calling it through a delegate.
    ''' </summary>
    Private Delegate Sub GPS_Keys__Finished_Del(ByVal s As String)
    Private Sub GPS_Keys__Finished(ByVal s As String)
        Do Until s = ""
            Dim GK As GPS__Keys
            GK = New GPS__Keys
            GK.DeCompile(s)

            Dim GR As GridEXRow
            GR = gxGPS.AddItem

            GR.BeginEdit()
            GR.Cells("ID").Value = GK.AutoNum
            GR.Cells("Created On").Value = GK.Created_On.ToLocalTime.ToShortDateString
            GR.Cells("Created By").Value = GK.Created_By__Title
            GR.Cells("Status").Value = GK.get_Status
            GR.Cells("Device ID").Value = GK.Device_ID
            GR.Cells("Employee").Value = GK.Target_Name
            GR.Cells("Notes").Value = GK.get_Notes
            GR.EndEdit()
        Loop

        gxGPS.AutoSizeColumns()

        lblGPS_Loading.Visible = False
        GPS_Enable(True)
    End Sub

    Private Sub buttGPS_Trial_Click(sender As Object, e As EventArgs) Handles buttGPS_Trial.Click
        ' Only Yes starts activation; No is the default button, and No or Cancel leave the control
        ' unchanged.
        If MessageBox.Show("Are you sure you want to start your 30day free trial right now?" & vbNewLine &
                       "Once started you will receive 20 GPS activations for 30 days.", "Activate Free Trial",
                       MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

            GPS_Enable(False)
            lblGPS_Loading.Text = "Activating, Please Wait..."
            lblGPS_Loading.Visible = True

            Dim Loading_Thread As Threading.Thread
            Loading_Thread = New Threading.Thread(AddressOf GPS_Keys__Activate)
            Loading_Thread.Start()

        End If
    End Sub
    Private Sub GPS_Keys__Activate()
    End Sub
    Private Sub GPS_Keys__Activate__Finished()
        GPS_Enable(True)
        lblGPS_Loading.Visible = False

        ' Reloads the grid for the current location so the new activation is listed.
        Start_Load()
    End Sub
    Public Class GPS__Keys
        Private Const key_mid As String = "hfel"
        Private Const key_end As String = "dsfa_"

        Public AutoNum As Long
        Public Loc_ID As Long
        Public Created_On As Date
        Public Created_By As String
        Public Status As Integer
        Public Device_ID As Long
        Public Cancelled_On As Date
        Public Created_By__Title As String
        Public Target_ID As String
        Public Target_Name As String
        Public Cancelled_By__Name As String

        Public Function Compile() As String

            Return "" _
                & AutoNum & key_mid _
                & Loc_ID & key_mid _
                & Date_TS.Get_SDT(Created_On) & key_mid _
                & Created_By & key_mid _
                & Status & key_mid _
                & Device_ID.ToString & key_mid _
                & Date_TS.Get_SDT(Cancelled_On) & key_mid _
                & Created_By__Title & key_mid _
                & Target_ID & key_mid _
                & Target_Name & key_mid _
                & Cancelled_By__Name & key_mid _
                & key_end
        End Function
        Public Sub DeCompile(ByRef sBlock As String)

            Dim sItem As String
            ' Takes one record, up to key_end, off sBlock, then reads its fields in the order
            ' Compile wrote them.
            sItem = Cut(sBlock, key_end)

            AutoNum = Cut(sItem, key_mid)
            Loc_ID = Cut(sItem, key_mid)
            Created_On = Date_TS.Set_SDT(Cut(sItem, key_mid))
            Created_By = Cut(sItem, key_mid)
            Status = Cut(sItem, key_mid)
            Device_ID = sLong(Cut(sItem, key_mid))
            Cancelled_On = Date_TS.Set_SDT(Cut(sItem, key_mid))
            Created_By__Title = Cut(sItem, key_mid)
            Target_ID = Cut(sItem, key_mid)
            Target_Name = Cut(sItem, key_mid)
            Cancelled_By__Name = Cut(sItem, key_mid)

        End Sub
        Public Function get_Status() As String
            If Status = 1 Then 'Activated
                Dim Days_Left As Integer
                ' Keys last 30 days from Created_On; one created 28 days ago shows about 2 days
                ' left, and past the 30th day the count goes below zero and reads Expired.
                Days_Left = DateDiff(DateInterval.Day, Now, Created_On.AddDays(30).ToLocalTime)
                If Days_Left < 0 Then
                    Return "Expired"
                ElseIf Days_Left = 0 Then
                    Return "Active, Expires Today"
                Else
                    Return "Active, Expires in " & Days_Left.ToString & " days"
                End If
            ElseIf Status = 2 Then 'Live Mode
                Return "Active"
            ElseIf Status = 3 Then
                Return "Cancelled"
            Else
                Return "Unknown"
            End If
        End Function
        Public Function get_Notes() As String
            ' Only cancelled keys get a note.
            If Status = 3 Then
                Return "Cancalled on " & Cancelled_On.ToLocalTime & " by " & Cancelled_By__Name
            Else
                Return ""
            End If
        End Function
    End Class
End Class
