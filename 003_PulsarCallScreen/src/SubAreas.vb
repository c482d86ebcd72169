''' <summary>
''' Reads subareas.dat from the data folder and adds each parsed area to mod_Location.Locs.Area; a
''' missing file leaves the list unchanged.
''' </summary>
Module SubAreas
    Public Sub Load_SubAreas()
        If IO.File.Exists(Storage_Path__Data & "subareas.dat") = False Then Exit Sub
        Dim SR As New System.IO.StreamReader(Storage_Path__Data & "subareas.dat")
        Dim AllStuff As String = ""

        Do While SR.EndOfStream = False
            ' Lines are joined without separators, so a record can span several lines before its
            ' marker text appears.
            AllStuff &= SR.ReadLine
            Do While AllStuff.Contains("juAfj4")
                Dim tstuf As New mod_Location.strucArea
                tstuf.DeCompile(AllStuff)
                mod_Location.Locs.Area.Add(tstuf)
            Loop
        Loop
        SR.Close()
    End Sub
End Module
