Namespace PRIRELOR.Mapping
Public Class Map_Manager__Detail

    Const FILE_TAG As String = "Map Manager Detail"

    Const key_mid As String = "nrr_"
    Const key_end As String = "`royq"

    Public Loc_ID As Long
    Public Data As String
    Public Expire_Stamp As Date
    Public Loc_Stamp As String

    Public Zones As New List(Of Zone__Detail)
    ''' <summary>
    ''' The header is told apart from real zones only by the ID "HEADER". ReBuild_Data stores the
    ''' center point and zoom in its Locs, and Set_Values pulls them back out.
    ''' </summary>
    Public Zone_Header As New Zone__Detail With {.ID = "HEADER"}
    Public Zone_Settings As New List(Of Zone_Settings__Detail)

    Public Center_Point As New PointD
    Public Center_ZL As Integer

    Public Function Compile() As String
        Dim s As String = ""
        ReBuild_Data()

        s += Loc_ID.ToString & key_mid
        s += Data & key_mid
        s += Loc_Stamp & key_mid
        s += Date_TS.SDT(Expire_Stamp) & key_mid

        s += key_end
        Return s
    End Function
    Friend Sub ReBuild_Data()
        Dim s As String = ""
        ' The center is written as "lat,lon*zoom!" in the invariant culture, so the decimal
        ' separator is a point. For example, Lat 40.5, Lon -73.25 and zoom 12 give
        ' "40.5,-73.25*12!". Set_Values reads it back with the same three delimiters in the same
        ' order.
        s += Center_Point.Lat.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
        s += Center_Point.Lon.ToString(System.Globalization.CultureInfo.InvariantCulture) & "*"
        s += Center_ZL.ToString & "!"
        Zone_Header.Locs = s

        Data = Zone_Header.Compile_OLD()
        For Each Z In Zones
            Data += Z.Compile_OLD
        Next
    End Sub
    Friend Function get_Zone(ByVal pinned_Point As PointD) As Zone__Detail
        For Each Z In Zones
            ' Returns the first zone, in list order, whose polygon contains the point, so list
            ' order settles overlaps. Returns Nothing when no zone contains it.
            If Bing.Point_In_Poly(Z.Poly_Point_List.ToArray, pinned_Point) Then
                Return Z
            End If
        Next
        Return Nothing
    End Function
    Public Function get_Setting(ByVal title As String) As Zone_Settings__Detail
        For Each S In Zone_Settings
            ' Titles match ignoring case and surrounding spaces. The first match wins, and Nothing
            ' means no match.
            If S.Title.ToUpper.Trim = title.ToUpper.Trim Then Return S
        Next
        Return Nothing
    End Function
    Public Sub Set_Values()
        Try
            ' The header is reset before the empty check, so empty Data clears the header but
            ' leaves Zones and Center_Point as they were.
            Zone_Header = New Zone__Detail With {.ID = "HEADER"}
            If Data = "" Then Exit Sub
            Zones = New List(Of Zone__Detail)
            Dim tmp_s As String = Data
            While tmp_s <> ""
                Dim tmp_Z As New Zone__Detail
                tmp_Z.Decompile_OLD(tmp_s)
                If tmp_Z.ID = "HEADER" Then
                    Zone_Header = tmp_Z

                    Dim s As String = Zone_Header.Locs
                    Center_Point = New PointD
                    ' A value that fails to parse becomes 0, because Decimal.TryParse sets its
                    ' result to zero on failure.
                    Decimal.TryParse(Cut(s, ","), System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, Center_Point.Lat)
                    Decimal.TryParse(Cut(s, "*"), System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, Center_Point.Lon)
                    Center_ZL = sInt(Cut(s, "!"))
                Else
                    Zones.Add(tmp_Z)
                End If
            End While
        Catch ex As Exception
            ' Errors are logged and swallowed, so Zones may hold only the zones read before the
            ' failure.
            Loggingx.Logger.Record(ex, "Set Values", FILE_TAG, False)
        End Try
    End Sub

    Public Sub DeCompile(ByRef sBlock As String)
        Dim s As String = Cut(sBlock, key_end)

        Loc_ID = sLong(Cut(s, key_mid))
        Data = Cut(s, key_mid)
        Loc_Stamp = Cut(s, key_mid)
        ' The fourth field, the stored expiry, is read and dropped. Expire_Stamp is set to the
        ' current time instead.
        Cut(s, key_mid)
        Expire_Stamp = Now
        Set_Values()
    End Sub
    Public Sub Import_Settings(s As String)
        ' A setting is kept only when its Title exactly equals some zone's Zone_Name
        ' (case-sensitive, unlike get_Setting), so Zones must already be loaded. GoTo Ready stops
        ' after the first matching zone, so each setting is added at most once. The loop relies on
        ' Import taking each record off the front of s.
        Zone_Settings.Clear()

        While s <> ""
            Dim n As New Zone_Settings__Detail
            n.Import(s)
            For Each Z In Zones
                If Z.Zone_Name = n.Title Then
                    Zone_Settings.Add(n)
                    GoTo Ready
                End If
            Next
Ready:
        End While
    End Sub
    Public Function Export_Settings() As String
        Dim s As String = ""
        For Each Z In Zone_Settings
            ' Records are joined with nothing between them, because each Export already ends in
            ' "*". Import_Settings reads them back in the same order.
            s += Z.Export
        Next
        Return s
    End Function

End Class
End Namespace
