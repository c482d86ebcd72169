Namespace PRIRELOR.Access
    ''' <summary>
    ''' Shared in-memory copy of the access profiles (system profiles and every master account's
    ''' custom profiles), filled by a background sync and kept current by frm_AccessProfiles.
    ''' </summary>
    Partial Public Class Mgr_Access
        Private Const FILE_TAG As String = "Mgr_Access"

        ''' <summary>
        ''' One access level that a profile can hold: ID is its Per.mod_Per.Access_Levels value.
        ''' </summary>
        Public Class Access_Level__Detail
            Public ID As Integer
            Public Category As String
            Public Title As String
        End Class

        ''' <summary>
        ''' The list itself is the lock object.
        ''' </summary>
        Private Shared Profiles As New List(Of Access_Profile__Detail)
        Public Shared Profiles_Loaded As Boolean = False

        ''' <summary>
        ''' Returns at once; the profiles arrive on a background thread (request 7210).
        ''' </summary>
        Friend Shared Sub Sync__Start(ReSync As Boolean, Ignore_Load As Boolean)
            Profiles_Loaded = False
            Dim th As New Threading.Thread(AddressOf Sync__Thread)
            th.Start()
        End Sub
        Private Shared Sub Sync__Thread()
            Try
                Dim sR As String = ""
                For iTry As Integer = 1 To 5
                    If WCF_Engine.Shut_Down Then Return
                    sR = WCF_Engine.Send_Data__Direct__PHASOUT(7210, "", My_Settings.MeMe.ID, 0, 0, 0, 0, WCF_Engine.Sections.Location_Settings)
                    If Not String.IsNullOrEmpty(sR) Then Exit For
                    Threading.Thread.Sleep(1000)
                Next
                SyncLock Profiles
                    Profiles.Clear()
                    Do Until String.IsNullOrEmpty(sR)
                        Dim P As New Access_Profile__Detail
                        P.DeCompile(sR)
                        Profiles.Add(P)
                    Loop
                    Profiles.Sort(Function(x As Access_Profile__Detail, y As Access_Profile__Detail) String.Compare(x.Title, y.Title))
                End SyncLock
                Loggingx.Logger.Record(Profiles.Count.ToString & " Access Profiles Loaded", "Sync", FILE_TAG, True, "")
            Catch ex As Exception
                Loggingx.Logger.Record(ex, "Sync", FILE_TAG, True)
            End Try
            Profiles_Loaded = True
        End Sub

        ''' <summary>
        ''' The levels a profile can hold, from mod_Access_Levels.Access_Details (blank slots left out).
        ''' </summary>
        Friend Shared Function getAll_Access_Levels() As List(Of Access_Level__Detail)
            Setup_Access_Details()
            Dim L As New List(Of Access_Level__Detail)
            For i As Integer = 1 To Access_Details.GetUpperBound(0)
                If String.IsNullOrEmpty(Access_Details(i).Title) Then Continue For
                L.Add(New Access_Level__Detail With {.ID = i, .Category = Access_Details(i).Section, .Title = Access_Details(i).Title})
            Next
            Return L
        End Function

        ''' <summary>
        ''' The system profiles plus the custom profiles of this master account.
        ''' </summary>
        Friend Shared Function getAllProfiles(MA_ID As Long) As List(Of Access_Profile__Detail)
            SyncLock Profiles
                Return Profiles.FindAll(Function(p) p.MA_ID = 0 OrElse p.MA_ID = MA_ID)
            End SyncLock
        End Function
        ''' <summary>
        ''' Only the custom profiles of this master account.
        ''' </summary>
        Friend Shared Function getMA_Custom_Profiles(MA_ID As Long) As List(Of Access_Profile__Detail)
            SyncLock Profiles
                Return Profiles.FindAll(Function(p) p.MA_ID <> 0 AndAlso p.MA_ID = MA_ID)
            End SyncLock
        End Function
        ''' <summary>
        ''' Nothing when no cached profile has this ID.
        ''' </summary>
        Friend Shared Function getProfile(ID As Integer) As Access_Profile__Detail
            SyncLock Profiles
                Return Profiles.Find(Function(p) p.AutoNum = ID)
            End SyncLock
        End Function
        Friend Shared Function Get_Profile_Title(ID As Integer) As String
            Dim p = getProfile(ID)
            If IsNothing(p) Then Return "Unknown"
            Return p.Title
        End Function

        Friend Shared Sub addProfile(A As Access_Profile__Detail)
            SyncLock Profiles
                Profiles.RemoveAll(Function(p) p.AutoNum = A.AutoNum)
                Profiles.Add(A)
            End SyncLock
        End Sub
        ''' <summary>
        ''' Changes only the title and description of the cached profile.
        ''' </summary>
        Friend Shared Sub updateProfile_TaD(A As Access_Profile__Detail)
            Dim p = getProfile(A.AutoNum)
            If IsNothing(p) Then Return
            p.Title = A.Title
            p.Description = A.Description
        End Sub
        ''' <summary>
        ''' Replaces the cached profile with A (title, description and levels).
        ''' </summary>
        Friend Shared Sub updateProfile(A As Access_Profile__Detail)
            SyncLock Profiles
                Dim i As Integer = Profiles.FindIndex(Function(p) p.AutoNum = A.AutoNum)
                If i < 0 Then Return
                Profiles(i) = A
            End SyncLock
        End Sub
        Friend Shared Sub deleteProfile(ID As Integer)
            SyncLock Profiles
                Profiles.RemoveAll(Function(p) p.AutoNum = ID)
            End SyncLock
        End Sub
    End Class
End Namespace
