Namespace PRIRELOR.GPS


#Region "Class: Device__Detail"
Public Class Device__Detail
    Const key_mid As String = "*"
    ''' <summary>
    ''' Record terminator; every field before it, the last one included, is followed by key_mid.
    ''' </summary>
    Const key_end As String = "x!"


    Public Device_ID As Long
    Public GMT_Stamp As Date

    Public Lat As Decimal
    Public Lon As Decimal
    Public Alt As Decimal

    Public Heading As Single
    Public Speed As Single

    ''' <summary>
    ''' Running total in seconds; only Update_Duration adds to it.
    ''' </summary>
    Public Duration As Decimal


    Public ver As String
    Private GMT_Stamp__Last As Date

    Public Disabled As Boolean

    Public per_detail As Per.mod_Per.strucPersonnel


    Public Sub Update_Duration(ByRef d As Device__Detail)

        ' Add before moving the last stamp forward; swapping the two lines would always add 0.
        ' Example: last stamp 10:00:00 and a new fix at 10:00:45 add 45.
        Duration += DateDiff(DateInterval.Second, GMT_Stamp__Last, d.GMT_Stamp)
        GMT_Stamp__Last = d.GMT_Stamp

    End Sub

    Public Function Compile() As String
        '*saves heading and speed as singles

        Dim sBlock As String = ""
        sBlock &= CStr(Device_ID) & key_mid
        ' ToBinary packs the tick count and the Date Kind into one Long.
        sBlock &= CStr(GMT_Stamp.ToBinary) & key_mid
        sBlock &= CStr(Lat) & key_mid
        sBlock &= CStr(Lon) & key_mid
        sBlock &= CStr(Heading) & key_mid
        sBlock &= CStr(Speed) & key_mid

        sBlock &= key_end

        Return sBlock

    End Function

    ''' <summary>
    ''' Device_ID, Alt, Duration, per_detail and the last stamp stay unchanged.
    ''' </summary>
    Public Sub Update(ByRef d As Device__Detail)
        Me.GMT_Stamp = d.GMT_Stamp

        Me.Lat = d.Lat
        Me.Lon = d.Lon
        Me.Speed = d.Speed
        Me.Heading = d.Heading

        Me.ver = d.ver
        Me.Disabled = d.Disabled

    End Sub
    Public Sub DeCompile(ByRef sBlock As String)
        '*read heading and speed as singles
        Dim sSeg As String = Cut(sBlock, key_end)

        Me.Device_ID = sLong(Cut(sSeg, key_mid))
        ' The Long is read back as a tick count, and the last stamp is synced so the next
        ' Update_Duration measures from this fix.
        Me.GMT_Stamp = New Date(sLong(Cut(sSeg, key_mid)))
        Me.GMT_Stamp__Last = Me.GMT_Stamp

        Me.Lat = Val(Cut(sSeg, key_mid))
        Me.Lon = Val(Cut(sSeg, key_mid))
        Me.Heading = Val(Cut(sSeg, key_mid))
        Me.Speed = Val(Cut(sSeg, key_mid))

        Me.ver = Cut(sSeg, key_mid)
        Me.Disabled = sBool(Cut(sSeg, key_mid))
        ' A packed version of length 4, 5 or 6 gets a dot after its first 1, 2 or 3 characters,
        ' and the rest goes through sInt; "10023" splits into "10" and "023". Any other length is
        ' kept as it is.
        If Me.ver <> "" Then

            '**login version fix:
            If Me.ver.Length = 4 Then
                Me.ver = Me.ver.Substring(0, 1) & "." & sInt(Me.ver.Substring(1))

            ElseIf Me.ver.Length = 5 Then
                Me.ver = sInt(Me.ver.Substring(0, 2)) & "." & sInt(Me.ver.Substring(2))

            ElseIf Me.ver.Length = 6 Then
                Me.ver = sInt(Me.ver.Substring(0, 3)) & "." & sInt(Me.ver.Substring(3))

            End If
        End If


    End Sub
    Public Sub DeCompile__v2(ByRef sBlock As String)
        '*read heading and speed as singles
        Dim sSeg As String = Cut(sBlock, key_end)

        Me.Device_ID = sLong(Cut(sSeg, key_mid))
        Me.GMT_Stamp = Date_TS.set_SDT(Cut(sSeg, key_mid))

        Me.Lat = Val(Cut(sSeg, key_mid))
        Me.Lon = Val(Cut(sSeg, key_mid))
        Me.Heading = Val(Cut(sSeg, key_mid))
        Me.Speed = Val(Cut(sSeg, key_mid))

        Me.ver = Cut(sSeg, key_mid)
        Me.Disabled = sBool(Cut(sSeg, key_mid))
        If Me.ver <> "" Then

            '**login version fix:
            If Me.ver.Length = 4 Then
                Me.ver = Me.ver.Substring(0, 1) & "." & sInt(Me.ver.Substring(1))

            ElseIf Me.ver.Length = 5 Then
                Me.ver = sInt(Me.ver.Substring(0, 2)) & "." & sInt(Me.ver.Substring(2))

            ElseIf Me.ver.Length = 6 Then
                Me.ver = sInt(Me.ver.Substring(0, 3)) & "." & sInt(Me.ver.Substring(3))

            End If
        End If


    End Sub
    ''' <summary>
    ''' Spherical law of cosines: degrees become radians, Acos gives the central angle, and the two
    ''' final constants scale that angle.
    ''' </summary>
    Public Function Distance(lat2 As Double, lon2 As Double) As Double

        Dim lat1__DoubleRadians As Double = Lat * 0.017453293
        Dim lat2__DoubleRadians As Double = lat2 * 0.017453293

        Dim lon1__DoubleRadians As Double = Lon * 0.017453293
        Dim lon2__DoubleRadians As Double = lon2 * 0.017453293

        ' Min caps rounding just above 1, which would make Acos return NaN; two identical points
        ' give 1, and Acos(1) = 0 gives distance 0.
        Return Math.Acos(Math.Min(1.0, Math.Sin(lat1__DoubleRadians) * Math.Sin(lat2__DoubleRadians) + _
            Math.Cos(lat1__DoubleRadians) * Math.Cos(lat2__DoubleRadians) * (Math.Cos(lon2__DoubleRadians - lon1__DoubleRadians)))) * 6371000.0 * 0.0006214


    End Function

End Class
#End Region


End Namespace
