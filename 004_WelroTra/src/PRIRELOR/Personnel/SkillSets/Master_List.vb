' Keeps skill groups and skill sets in memory, caches each as JSON in the user folder and
' refreshes them from the server. Each sync loads its cache, then asks for entries newer than the
' cached stamp. A non-empty reply replaces both the memory list and the cached list and is written
' back. An empty reply leaves both as loaded. Lookups match AutoNums inside star-delimited
' strings, and Master_list__Detail encodes one skill.
Imports Newtonsoft.Json
Imports WelroTra.PRIRELOR

Namespace PRIRELOR.Personnel.SkillSets
Public Class Mgr_Skill_Sets

    Private Shared Skill_Sets As New List(Of Master_list__Detail)
    Private Shared Groups As New List(Of Groups__Detail)


    Private Class Save_File_Data__Skill_Groups
        Public Property DT_Stamp As Date
        Public Property Groups As New List(Of Groups__Detail)
    End Class
    Private Class Save_File_Data__Skill_Sets
        Public Property DT_Stamp As String
        Public Property Skills As New List(Of Master_list__Detail)
    End Class
    Friend Shared Sub Sync__Check_Skill_Groups(h As Sync.Sync_Header)
        Dim save_path = Paths.User & "sg.dat"
        Dim sf As Save_File_Data__Skill_Groups
        Dim j As String
        Dim G As Groups__Detail
        ' When h.Ignore_Load is set or there is no cache, the stamp starts at a fixed early
        ' default and the request covers everything after it.
        If h.Ignore_Load = False AndAlso System.IO.File.Exists(save_path) Then
            j = System.IO.File.ReadAllText(save_path)

            sf = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Save_File_Data__Skill_Groups)(j)
            SyncLock Groups
                Groups.Clear()
                Groups.AddRange(sf.Groups.ToArray)
            End SyncLock
        Else
            sf = New Save_File_Data__Skill_Groups
            sf.DT_Stamp = #1/1/1980#
        End If


        ' On shutdown the cached groups stay in memory and no request is made.
        If WCF_Engine.Shut_Down Then Exit Sub
        Dim sr As String = WCF_Engine.Send_Data__Direct__PHASOUT(WCF_Engine.Commands.Get_sg_List, Date_TS.get_SDT(sf.DT_Stamp), mod_Local.My_Settings.MeMe.ID, 0, 0, 0, 0, WCF_Engine.Sections.Location_Settings)
        If String.IsNullOrEmpty(sr) = False Then

            sf.Groups.Clear()
            SyncLock Groups
            Groups.Clear()
            Do Until String.IsNullOrEmpty(sr)
                G = New Groups__Detail
                G.DeCompile(sr)
                sf.Groups.Add(G)
                ' The saved stamp becomes the newest GMT_Stamp in the reply, e.g. stamps T1
                ' earlier than T2 leave it at T2, so the next request asks only for later changes.
                If G.GMT_Stamp > sf.DT_Stamp Then
                    sf.DT_Stamp = G.GMT_Stamp
                End If
                Groups.Add(G)
            Loop
            End SyncLock


            j = JsonConvert.SerializeObject(sf)
            System.IO.File.WriteAllText(save_path, j)
        End If
    End Sub
    ''' <summary>
    ''' Unlike the group sync, this ignores h and loads any existing cache. Its stamp is kept as the
    ''' server's text rather than as a Date.
    ''' </summary>
    Friend Shared Sub Sync__Check_Skill_Sets(h As Sync.Sync_Header)
        Dim save_path = Paths.User & "ss.dat"
        Dim sf As Save_File_Data__Skill_Sets
        Dim j As String
        Dim S As Master_list__Detail
        If System.IO.File.Exists(save_path) Then
            j = System.IO.File.ReadAllText(save_path)

            sf = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Save_File_Data__Skill_Sets)(j)
            SyncLock Skill_Sets
                Skill_Sets.Clear()
                Skill_Sets.AddRange(sf.Skills.ToArray)
            End SyncLock
        Else
            sf = New Save_File_Data__Skill_Sets
            sf.DT_Stamp = Date_TS.get_SDT(#1/1/1980#)
        End If

        If WCF_Engine.Shut_Down Then Exit Sub
        Dim sr As String = WCF_Engine.Send_Data__Direct__PHASOUT(WCF_Engine.Commands.Get_sS_List, sf.DT_Stamp, mod_Local.My_Settings.MeMe.ID, 0, 0, 0, 0, WCF_Engine.Sections.Location_Settings)
        If String.IsNullOrEmpty(sr) = False Then

            ' The reply begins with the new stamp, cut at the first "*", followed by the skill
            ' records.
            sf.DT_Stamp = Cut(sr, "*")
            sf.Skills.Clear()
            SyncLock Skill_Sets
            Skill_Sets.Clear()
            Do Until String.IsNullOrEmpty(sr)
                S = New Master_list__Detail
                S.DeCompile(sr)
                sf.Skills.Add(S)
                Skill_Sets.Add(S)
            Loop
            End SyncLock


            j = JsonConvert.SerializeObject(sf)
            System.IO.File.WriteAllText(save_path, j)
        End If
    End Sub

    Friend Shared Function getSkillList(skillSets__Assigned_Skills As String) As List(Of Master_list__Detail)
        SyncLock Skill_Sets
            Dim x As New List(Of Master_list__Detail)
            For Each s In Skill_Sets
                ' Each assigned AutoNum is wrapped in stars, so "*3*12*" matches 3 and 12 but not
                ' 1 or 2.
                If skillSets__Assigned_Skills.Contains("*" & s.AutoNum & "*") Then
                    x.Add(s)
                End If
            Next
            Return x
        End SyncLock
    End Function
    ''' <summary>
    ''' Returns a copy so callers can iterate while a sync replaces the shared list.
    ''' </summary>
    Friend Shared Function getSkillList() As List(Of Master_list__Detail)
        SyncLock Skill_Sets
            Dim x As New List(Of Master_list__Detail)
            x.AddRange(Skill_Sets.ToArray)
            Return x
        End SyncLock
    End Function

    Friend Shared Function getGroups(skillSets__Assigned_Groups As String, MA_ID As Long) As List(Of Groups__Detail)
        SyncLock Groups
            Dim x As New List(Of Groups__Detail)
            For Each s In Groups
                ' Uses the same star matching as getSkillList, limited to groups of the given
                ' MA_ID.
                If s.Ma_Id = MA_ID AndAlso skillSets__Assigned_Groups.Contains("*" & s.AutoNum & "*") Then
                    x.Add(s)
                End If
            Next
            Return x
        End SyncLock
    End Function
    Friend Shared Function getGroups(MA_ID As Long) As List(Of Groups__Detail)

        SyncLock Groups
            Dim gs As New List(Of Groups__Detail)
            For Each g In Groups
                If g.Ma_Id = MA_ID Then gs.Add(g)
            Next
            Return gs
        End SyncLock

    End Function
    ''' <summary>
    ''' Adds without checking for an existing AutoNum, unlike newGroup.
    ''' </summary>
    Friend Shared Sub addGroup(g As Groups__Detail)

        SyncLock Groups
            Groups.Add(g)

        End SyncLock

    End Sub
    Friend Shared Sub newGroup(sData As String)

        SyncLock Groups

            Dim G As New Groups__Detail
            G.DeCompile(sData)
            ' A decoded AutoNum of 0 or one already present is ignored. Exit Sub inside SyncLock
            ' still releases the lock.
            If G.AutoNum = 0 Then Exit Sub
            For Each x In Groups
                If x.AutoNum = G.AutoNum Then Exit Sub
            Next
            Groups.Add(G)
        End SyncLock


    End Sub
End Class
Public Class SkillSets__Detail
    Public Property Master_List As List(Of Master_list__Detail)
    Public Property Groups As List(Of Groups__Detail)
    Public Property Assignments As List(Of Assignments__Detail)
End Class
Public Class Master_list__Detail
    Public AutoNum As Long
    Public Title As String
    Public Category As String
    Private Const key_mid As String = "H!Od"

    Private Const key_end As String = "[/%B,"

    Public Function Compile() As String

        Return "" & AutoNum & key_mid & Title & key_mid & Category & key_mid & key_end

    End Function

    Public Sub DeCompile(ByRef sBlock As String)

        Dim sData = Cut(sBlock, key_end)
        AutoNum = Cut(sData, key_mid)
        Title = Cut(sData, key_mid)
        Category = Cut(sData, key_mid)

    End Sub

End Class



End Namespace
