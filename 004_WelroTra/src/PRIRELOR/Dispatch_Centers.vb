Imports System.Threading
Namespace PRIRELOR
Public Class Dispatch_Centers
    Public Shared Main_List As List(Of Dispatch_Center__Detail)
    Private Const FILE_TAG As String = "Dispatch Centers"
    Public Shared Dispatch_Centers__Loaded As Boolean
    Public Class Dispatch_Center__Detail
        Public Center_ID, Center_Name, Center_Nick, Flagged_Locations, Digital_Locations, Center_Settings As String
        Public Flagged_Active As Boolean
        Public Flagged_Dispatcher, Flagged_Super, Flagged_Nav As Long
        Private Const MidKey As String = "IR)m"
        Private Const ZndKey As String = "Ym)I1"
        Public Function Compile() As String

            Return "" &
                Center_Name & MidKey &
                Center_Nick & MidKey &
                Center_ID & MidKey &
                Flagged_Locations & MidKey &
                CStr(Flagged_Active) & MidKey &
                CStr(Flagged_Dispatcher) & MidKey &
                CStr(Flagged_Super) & MidKey &
                CStr(Flagged_Nav) & MidKey &
                Digital_Locations & MidKey &
                Center_Settings & ZndKey
        End Function
        ''' <summary>
        ''' Cuts one record from the ByRef batch at ZndKey, then splits it at MidKey in the same
        ''' order Compile wrote the fields.
        ''' </summary>
        Public Sub Decompile(ByRef sBatch As String)
            Dim s As String = Cut(sBatch, ZndKey)
            Center_Name = Cut(s, MidKey)
            Center_Nick = Cut(s, MidKey)
            Center_ID = Cut(s, MidKey)
            Flagged_Locations = Cut(s, MidKey)
            Flagged_Active = sBool(Cut(s, MidKey))
            Flagged_Dispatcher = sLong(Cut(s, MidKey))
            Flagged_Super = sLong(Cut(s, MidKey))
            Flagged_Nav = sLong(Cut(s, MidKey))
            Digital_Locations = Cut(s, MidKey)
            Center_Settings = Cut(s, MidKey)
        End Sub
        Public Property Flagged_Profiles() As String
            Get
                ' Puts a separator after each of the three profile numbers, so 5, 2 and 0 give
                ' "5oo45Pf2oo45Pf0oo45Pf"; the setter reads them back in the same order.
                Return Flagged_Dispatcher & "oo45Pf" & Flagged_Super & "oo45Pf" & Flagged_Nav & "oo45Pf"
            End Get
            Set(ByVal value As String)
                Flagged_Dispatcher = sLong(Cut(value, "oo45Pf"))
                Flagged_Super = sLong(Cut(value, "oo45Pf"))
                Flagged_Nav = sLong(Cut(value, "oo45Pf"))
            End Set
        End Property
        ''' <summary>
        ''' Each setting is the character at the enum's integer position; a missing string, a
        ''' too-short string or '0' means off, so with "010" position 1 is on and position 5 off.
        ''' </summary>
        Public Function Check_Setting(ByVal o As Dispatch_Center_Settings) As Boolean
            If IsNothing(Center_Settings) Then Return False
            If Center_Settings.Length <= CInt(o) Then Return False
            If Center_Settings(CInt(o)) = "0" Then Return False
            Return True
        End Function
        Public Sub Set_Setting(ByVal o As Dispatch_Center_Settings, ByVal oSet As Boolean)
            ' An empty settings string is first replaced by a run of '0' characters so the
            ' position being set exists.
            If IsNothing(Center_Settings) OrElse String.IsNullOrEmpty(Center_Settings) Then Center_Settings = "0000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000"
            Center_Settings = Center_Settings.Substring(0, CInt(o)) & If(oSet, "1", "0") & Center_Settings.Substring(CInt(o) + 1)
        End Sub
    End Class
#Region "Sync"
    Friend Shared Function Get_Center(ByVal title As String) As Dispatch_Center__Detail
        For Each d In Main_List
            If d.Center_Name = title Then Return d
        Next
        Return Nothing
    End Function
    Friend Shared Function Get_Center(ByVal centerid As Integer) As Dispatch_Center__Detail
        For Each d In Main_List
            If d.Center_ID = centerid Then Return d
        Next
        Return Nothing
    End Function
    Friend Shared Function get_Center_Name(ByVal centerid As Integer) As String
        For Each d In Main_List
            If d.Center_ID = centerid Then Return d.Center_Name
        Next
        Return ""
    End Function
    Friend Shared Sub Sync__Start()
        ' Flag and list are reset before the thread starts, so readers see an empty, unloaded list
        ' until the sync finishes.
        Dispatch_Centers__Loaded = False
        Main_List = New List(Of Dispatch_Center__Detail)
        Dim T As New Threading.Thread(AddressOf Sync__Thread)
        T.Start()
    End Sub

    Private Shared Sub Sync__Thread()
        Dim NextPage As String = ""
        ' The first request sends "TRUE"; after a batch is processed, later requests send "FALSE"
        ' along with the next-page token.
        Dim sFull As String = "TRUE"
        Dim sData As String = ""
        Dim Faults As Integer = 0
        Main_List = New List(Of Dispatch_Center__Detail)
        Do 'Process Batches until we get something back that says "stop"
            ' Checked on every pass, so a shutdown ends the sync without setting the loaded flag.
            If WCF_Engine.Shut_Down Then Return 'with Engine.Start...we want to check everytime for shutdown
            sData = WCF_Engine.Send_Data__Direct__PHASOUT(7400, NextPage & "*" & sFull, My_Settings.MeMe.ID, 0, 0, 0, 0, WCF_Engine.Sections.Location_Settings)
            If String.IsNullOrEmpty(sData) Then
                ' Faults count empty replies across the whole sync; once more than four occur the
                ' loop logs and stops, otherwise the same page is retried after a one-second
                ' pause.
                Faults += 1
                If Faults > 4 Then
                    Loggingx.Logger.Record("Failed to sync Dispatch Centers after 4 attempts", "Dispatch Centers Sync", FILE_TAG, True, "")
                    Exit Do
                End If
                Thread.Sleep(1000)
                Continue Do
            End If
            If Sync__Thread__Process(sData, NextPage) Then Exit Do
            sFull = "FALSE"
        Loop
        ' Main_List is replaced by a sorted copy in one assignment; the loaded flag is set even
        ' after a fault exit.
        Dim sorted As New List(Of Dispatch_Center__Detail)(Main_List)
        sorted.Sort(Function(x, y)
                           Return x.Center_Name.CompareTo(y.Center_Name)
                       End Function)
        Main_List = sorted
        Dispatch_Centers__Loaded = True
    End Sub
    Private Shared Function Sync__Thread__Process(ByVal data As String, ByRef sNext As String) As Boolean
        ' The header holds a count compared against the records received, a batch number and the
        ' next-page token; a reply with nothing after the header ends the sync.
        Dim TotalBatches As Integer = sInt(Cut(data, "*"))
        Dim ThisBatch As Long = CLng(Cut(data, "*"))
        sNext = Cut(data, "*")
        If String.IsNullOrEmpty(data) Then Return True
        Dim dd As Dispatch_Center__Detail
        Dim BatchCount As Integer = 0
        Dim nl As New List(Of Dispatch_Center__Detail)(Main_List)
        While Not String.IsNullOrEmpty(data)
            dd = New Dispatch_Center__Detail
            dd.Decompile(data)
            BatchCount += 1
            nl.Add(dd)
        End While
        Main_List = nl
        ' A short page ends the sync: with TotalBatches 50, fifty records ask for the next page
        ' and twelve stop it.
        If BatchCount < TotalBatches Then Return True
        Return False
    End Function
#End Region
End Class
End Namespace
