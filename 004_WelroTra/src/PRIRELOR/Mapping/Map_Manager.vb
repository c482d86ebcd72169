' Keeps two in-memory caches of location maps, an older record type and a zone-based v2 type.
' Setup loads them from data files and Save writes them back. Setup must run first, since it
' creates the lists and subscribes to server responses. Verification__Start asks the server which
' locations changed since Last_Date, and Verification__Next then fetches them one per round trip
' until the queue empties, saves and raises Verification_Finished. Map text containing g_^yl is
' treated as v2.
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.WCF_Engine
Imports WelroTra.PRIRELOR.Loggingx
Imports WelroTra.PRIRELOR

Namespace PRIRELOR.Mapping
Public Class Map_Manager
	Public Shared Map_List As List(Of Map_Manager__Detail)
	Public Shared Map_List_v2 As List(Of Zone_Map__Detail)

	''' <summary>
	''' Tags outgoing requests so that wcf__Data_Arrived accepts only the replies meant for this
	''' manager.
	''' </summary>
	Friend Shared My_Page_ID As Long = Misc.Get_Special_ID
	Private Const FILE_TAG As String = "Map_Manager"
	Private Const data_file As String = "mapdata2.dat"
	Private Const data_file_v2 As String = "mapdatav2.dat"
	Public Shared Event Verification_Finished()
	Public Shared Event Verification_Update(iCount As Integer)
	Private Shared Locations_To_Check As Queue(Of Long)

	Private Shared New_Save As Boolean = False
	Private Shared Last_Date As String = ""

	Public Shared Sub Delete_Map(ByVal Loc_ID As Long)
		' Get_Detail returns only the first match, so the loop repeats until no entry with that ID
		' remains, which also clears duplicates.
		Do
			Dim Map As Map_Manager__Detail = Get_Detail(Loc_ID)
			If IsNothing(Map) Then Exit Do

			Map_List.Remove(Map)
		Loop

		Do
			Dim Map As Zone_Map__Detail = Get_Detailv2(Loc_ID)
			If IsNothing(Map) Then Exit Do

			Map_List_v2.Remove(Map)
		Loop
	End Sub

	Public Shared Sub Setup()
		Try
			Map_List = New List(Of Map_Manager__Detail)
			Map_List_v2 = New List(Of Zone_Map__Detail)
			Locations_To_Check = New Queue(Of Long)

			AddHandler Req.Response, AddressOf wcf__Data_Arrived

			Dim fPath As String = Paths.Data & data_file
			If IO.File.Exists(fPath) Then
				Dim s As String = IO.File.ReadAllText(fPath)
				Do Until String.IsNullOrEmpty(s)
					Dim ap As New Map_Manager__Detail
					ap.DeCompile(s)
					Map_List.Add(ap)
				Loop
			End If

			fPath = Paths.Data & data_file_v2
			If IO.File.Exists(fPath) Then
				Dim s As String = IO.File.ReadAllText(fPath)
				Do Until String.IsNullOrEmpty(s)
					Dim mp As New Zone_Map__Detail
					mp.Decompile(s)
					Map_List_v2.Add(mp)
				Loop

				' remove_Detail returns False after each removal, so this loop clears every older
				' entry that shares a v2 location's ID.
				For Each map In Map_List_v2
					Do Until remove_Detail(map.Loc_ID)

					Loop
				Next
			End If

			fPath = Paths.Data & "mapdatah.dat"
			If IO.File.Exists(fPath) Then
				Last_Date = IO.File.ReadAllText(fPath)
			End If

		Catch ex As Exception
			Logger.Record(ex, "Setup", FILE_TAG, True)
		End Try
	End Sub

	Friend Shared Sub check_Version(ByVal selected_Map As Zone_Map__Detail)

	End Sub


	''' <summary>
	''' Loads only the older list; it neither creates Map_List_v2 nor subscribes to responses.
	''' </summary>
	Public Shared Sub TEMP_Setup()
		Map_List = New List(Of Map_Manager__Detail)
		Locations_To_Check = New Queue(Of Long)

		Dim fPath As String = Paths.Data & data_file
		If IO.File.Exists(fPath) Then
			Dim s As String = IO.File.ReadAllText(fPath)
			Do Until String.IsNullOrEmpty(s)
				Dim ap As New Map_Manager__Detail
				ap.DeCompile(s)
				Map_List.Add(ap)
			Loop
		End If
	End Sub

	Private Shared Sub wcf__Data_Arrived(ByVal r As Request_Details)
		If r.Section = Sections.Location_Settings AndAlso r.Page_ID = My_Page_ID Then
			If r.header = 102 Then
				If Not String.IsNullOrEmpty(r.Results) AndAlso r.Results <> "X" Then
					Update_Entry(r.l1, r.Results)
				End If

				Verification__Next()
			ElseIf r.header = 105 Then
				If r.Results = "x" Then
					RaiseEvent Verification_Finished()
				Else
					' The part before the AK39A3 marker becomes the new Last_Date, and the rest is
					' comma-separated location IDs. IDs that parse to 0 are skipped, so a tail of
					' 12,0,7 queues 12 and 7.
					Dim s As String = r.Results
					Last_Date = Cut(s, "AK39A3")
					Do Until String.IsNullOrEmpty(s)
						Dim l As Long = sLong(Cut(s, ","))
						If l <> 0 Then Locations_To_Check.Enqueue(l)
					Loop

					Verification__Next()
				End If
			End If
		End If
	End Sub

	Private Shared Sub Update_Entry(ByVal target As Long, ByVal data As String)
		Dim dataBackUp As String = data

		If data.Contains("g_^yl") Then
			For Each map In Map_List_v2
				If map.Loc_ID = target Then
					map.Decompile(data)

					Exit Sub
				End If
			Next

			Dim new_map As New Zone_Map__Detail
			new_map.Decompile(data)
			Map_List_v2.Add(new_map)

		Else
			For Each map In Map_List
				If map.Loc_ID = target Then
					map.Loc_Stamp = ""
					' An existing older entry expires now, while a new one below gets eight hours.
					map.Expire_Stamp = Now

					map.Data = dataBackUp
					map.Set_Values()

					Exit Sub
				End If
			Next

			Dim n As New Map_Manager__Detail
			n.Loc_Stamp = ""
			n.Expire_Stamp = Now.AddHours(8)
			n.Data = dataBackUp
			n.Loc_ID = target
			n.Set_Values()
			Map_List.Add(n)
		End If

	End Sub

	Public Shared Sub Reset_List()
		Map_List.Clear()
		Map_List_v2.Clear()
		Last_Date = ""
	End Sub


	Public Shared Sub Verification__Start()
		Try
			If String.IsNullOrEmpty(Last_Date) Then
				' With no stored date, a 1980 start date is sent for the server to compare
				' against.
				Last_Date = get_SDT(#1/1/1980#)
			End If

			Send_Data__Phaseout(105, 0, Sections.Location_Settings, My_Page_ID, {Last_Date}, Location.Locations.get__Loc_ID_List, Nothing)
		Catch ex As Exception
			Logger.Record(ex, "Verification__Start", FILE_TAG, True)
		End Try
	End Sub

	Private Shared Sub Verification__Next()
		' Each 102 reply calls back here, so requests go out one at a time. The progress event
		' gets the count left after dequeuing: three queued IDs report 2.
		If Locations_To_Check.Count = 0 Then
			Save()

			RaiseEvent Verification_Finished()
		Else
			Dim l As Long = Locations_To_Check.Dequeue
			Send_Data__Phaseout(102, l, Sections.Location_Settings, My_Page_ID, Nothing, {l}, Nothing)
			RaiseEvent Verification_Update(Locations_To_Check.Count)
		End If
	End Sub

	Friend Shared Function Delete_Save() As Boolean
		Try
			Dim fPath As String = Paths.Data & data_file
			If IO.File.Exists(fPath) Then IO.File.Delete(fPath)

			fPath = Paths.Data & data_file_v2
			If IO.File.Exists(fPath) Then IO.File.Delete(fPath)

			fPath = Paths.Data & "mapdatah.dat"
			If IO.File.Exists(fPath) Then IO.File.Delete(fPath)

			Return True
		Catch ex As Exception
			' Any failure returns False, possibly after some of the three files were already
			' deleted.
			Return False
		End Try

	End Function

	''' <summary>
	''' Each file is rebuilt from the concatenated Compile output of its list. Exceptions are not
	''' caught here and reach the caller.
	''' </summary>
	Friend Shared Sub Save()
		Dim fPath As String = Paths.Data & data_file
		If IO.File.Exists(fPath) Then IO.File.Delete(fPath)

		Dim s As String = ""
		For Each m In Map_List
			s &= m.Compile
		Next

		IO.File.WriteAllText(fPath, s)

		fPath = Paths.Data & data_file_v2
		If IO.File.Exists(fPath) Then IO.File.Delete(fPath)

		s = ""
		For Each m In Map_List_v2
			s &= m.Compile
		Next

		IO.File.WriteAllText(fPath, s)

		fPath = Paths.Data & "mapdatah.dat"
		If IO.File.Exists(fPath) Then IO.File.Delete(fPath)
		IO.File.WriteAllText(fPath, Last_Date)

	End Sub

	Public Shared Function is_V2(ByVal locid As Long) As Boolean
		For Each m In Map_List_v2
			If m.Loc_ID = locid Then Return True
		Next

		For Each m In Map_List
			If m.Loc_ID = locid Then Return False
		Next

		' An ID found in neither list counts as v2. With 5 only in Map_List, is_V2(5) is False and
		' is_V2(9) is True.
		Return True
	End Function

	Public Shared Function Get_Detail(ByVal locid As Long) As Map_Manager__Detail
		For Each p In Map_List
			If p.Loc_ID = locid Then Return p
		Next

		Return Nothing
	End Function

	Public Shared Function Get_Detailv2(ByVal locid As Long) As Zone_Map__Detail
		For Each p In Map_List_v2
			If p.Loc_ID = locid Then Return p
		Next

		Return Nothing
	End Function
	Friend Shared Function remove_Detail(locid As Long) As Boolean
		For Each p In Map_List
			If p.Loc_ID = locid Then
				' Returning right after Remove keeps the For Each from continuing over a changed
				' list. False means one entry was removed, True means none was left.
				Map_List.Remove(p)
				Return False
			End If
		Next


		Return True
	End Function


	Friend Shared Sub Update_Map(ByVal location_ID As Long, ByVal map_file As Zone_Map__Detail)
		If location_ID = 0 Then Exit Sub
		Dim Map As Zone_Map__Detail = Get_Detailv2(location_ID)
		' Only a replacement gets Last_Changed stamped. The incoming object is stored as given,
		' with no check that its own ID matches location_ID.
		If Not IsNothing(Map) Then map_file.Last_Changed = Now
		If IsNothing(Map) Then
			Map_List_v2.Add(map_file)
		Else
			Map_List_v2.Remove(Map)
			Map_List_v2.Add(map_file)
		End If
	End Sub

	Friend Shared Sub Update_Map(ByVal location_ID As Long, ByVal map_data As String)
		If location_ID = 0 Then Exit Sub
		If map_data.Contains("g_^yl") Then
			Dim Map As Zone_Map__Detail = Get_Detailv2(location_ID)
			If IsNothing(Map) Then
				Dim n As New Zone_Map__Detail
				n.Decompile(map_data)
				Map_List_v2.Add(n)
			Else
				Map.Decompile(map_data)


				' Updating an existing v2 map also purges older entries for that location; a newly
				' added one does not.
				Do Until remove_Detail(Map.Loc_ID)

				Loop

			End If
		Else

			Dim Map As Map_Manager__Detail = Get_Detail(location_ID)
			If IsNothing(Map) Then
				Map = New Map_Manager__Detail
				Map.Loc_Stamp = ""
				Map.Expire_Stamp = Now.AddHours(8)
				Map.Loc_ID = location_ID
				Map.Data = map_data
				Map.Set_Values()
				Map_List.Add(Map)
			Else
				Map.Data = map_data
				Map.Set_Values()
			End If
		End If

	End Sub

	Friend Shared GPS_Code As String
End Class
End Namespace
