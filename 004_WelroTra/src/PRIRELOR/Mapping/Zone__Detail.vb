Imports WelroTra.PRIRELOR.Location
Imports Map = Microsoft.Maps.MapControl.WPF

Namespace PRIRELOR.Mapping
Public Class Zone__Detail
#Region "Properties"

    Public Property Zone_Name As String
        Get
            Return _ZoneName
        End Get
        Set(value As String)
            _ZoneName = value
        End Set
    End Property

    Public Property ID As String
        Get
            Return _ID
        End Get
        Set(value As String)
            _ID = value
        End Set
    End Property

    Public Property Poly As Integer
        Get
            Return _Poly
        End Get
        Set(value As Integer)
            _Poly = value
        End Set
    End Property

    Public Property Color As Color
        Get
            Return _Color
        End Get
        Set(value As Color)
            _Color = value
        End Set
    End Property

    Public Property GPS As String
        Get
            Return _GPS
        End Get
        Set(value As String)
            _GPS = value
        End Set
    End Property

    Public Property Locs As String
        Get
            Return _Locs
        End Get
        Set(value As String)
            _Locs = value
        End Set
    End Property

    Private _ZoneName As String
    Private _ID As String
    Private _Color As Color
    Private _GPS As String
    Private _Poly As Integer
    Private _Locs As String
    Private _Title_Data As String

    Public Poly_Point_List As New List(Of PointD)
    Public Poly_List As New List(Of Poly__Detail)
    Public Title_Point_List As New List(Of PointD)

    Public Services_Excluded As New List(Of Guid)

    Public Acc_Rule_List As New List(Of Account_Rule__Detail)
    Public Acc_Rule_List__IDs As New List(Of Guid)

    Public ETA_Override_Min As Decimal
    Public ETA_Override_Max As Decimal
    Public ETA_Adjustment As Decimal
    Public Price_Override As Decimal
    Public Price_Adjustment As Decimal

    Public OOA_To_Payroll As Decimal

    Public Sub_Area_Pricing As Boolean
    Public Locksmith_Only As Boolean
    Public Message_To_Dispatch As String

    Public Lanmenix_AutoAssign__Enabled As Boolean
    Public Lanmenix_AutoAssign__Delay As Integer

    Public No_Coverage As Boolean
    Public Informational_Only As Boolean

    Public Auto_Select_Location As Long

    ''' <summary>
    ''' Returns True as soon as p lies within 0.005 (as measured by geo.Distance) of any vertex of
    ''' any polygon in Poly_List. It tests vertices only, not the area between them, and returns
    ''' False when Poly_List is empty.
    ''' </summary>
    Public Function Contains_Point(ByRef p As PointD) As Boolean
        For Each Po As Poly__Detail In Poly_List
            For Each Pt As PointD In Po.Poly_Point_List
                If geo.Distance(p.Lat, p.Lon, Pt.Lat, Pt.Lon) < 0.005 Then Return True
            Next
        Next

        Return False

    End Function


    ''' <summary>
    ''' Raises red, then blue, then green by 60 each, capping each channel at 255. For example,
    ''' R=100 becomes 160 and R=200 becomes 255. The three-argument FromArgb gives the result full
    ''' opacity.
    ''' </summary>
    Public Function get_Color_Brighter() As Color
        Dim Initial As Color = Me.Color
        If Initial.R < 195 Then
            Initial = Color.FromArgb(Initial.R + 60, Initial.G, Initial.B)
        Else
            Initial = Color.FromArgb(255, Initial.G, Initial.B)
        End If
        If Initial.B < 195 Then
            Initial = Color.FromArgb(Initial.R, Initial.G, Initial.B + 60)
        Else
            Initial = Color.FromArgb(Initial.R, Initial.G, 255)

        End If
        If Initial.G < 195 Then
            Initial = Color.FromArgb(Initial.R, Initial.G + 60, Initial.B)
        Else
            Initial = Color.FromArgb(Initial.R, 255, Initial.B)

        End If

        Return Initial

    End Function

    Public Function get_ETA_Override() As String
        ' A zero value means "not set". For example, Min 10 and Max 0 give "10 mins", Min 10 and
        ' Max 20 give "10 - 20 mins", and both zero give an empty string.
        If ETA_Override_Min = 0 And ETA_Override_Max = 0 Then
            Return ""
        ElseIf ETA_Override_Min = 0 Then
            Return ETA_Override_Max & " mins"
        ElseIf ETA_Override_Max = 0 Then
            Return ETA_Override_Min & " mins"
        Else
            Return ETA_Override_Min & " - " & ETA_Override_Max & " mins"
        End If
    End Function
    Public Function ETA_Override() As String
        Return get_ETA_Override()
    End Function

    ''' <summary>
    ''' An ID of 0 means no location is chosen. An ID with no matching location also yields an empty
    ''' string rather than Nothing.
    ''' </summary>
    Public Function get_Auto_Select_location() As String
        If Auto_Select_Location = 0 Then
            Return ""
        Else
            Dim loc As Location__Detail = Locations.Get_Location(Auto_Select_Location)
            If IsNothing(loc) Then
                Return ""
            Else
                Return loc.Loc_Name__Full()
            End If
        End If
    End Function

#End Region

#Region "Mutations"

    ''' <summary>
    ''' Field separator inside a compiled record. A field value that contains this text would be
    ''' read back as two fields and shift every later field.
    ''' </summary>
    Private Const Midkey As String = "Zf,("

    Public Sub Shift_Old_Data()
        Poly_List.Clear()
        Dim Po As New Poly__Detail
        Po.ID = Guid.NewGuid
        Po.Poly_Point_List.AddRange(Poly_Point_List.ToArray)
        Poly_List.Add(Po)
    End Sub

    Public Function Compile_v1() As String
        '*********************
        _Locs = ""
        ' As a side effect, _Locs ends up holding the compiled polygon text, so the Locs property
        ' reflects the last compile.
        For Each p In Me.Poly_List
            _Locs &= p.Compile()
        Next
        '*********************
        Me._Title_Data = ""
        For Each Pt As PointD In Title_Point_List
            ' Invariant culture keeps the decimal point a dot, so the comma and "*" delimiters
            ' stay unambiguous whatever the machine's locale.
            _Title_Data &= Pt.x.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Pt.y.ToString(System.Globalization.CultureInfo.InvariantCulture) & "*"

        Next

        '*********************
        Dim Str As String

        Str = ""
        Str &= _ZoneName & Midkey
        Str &= _ID & Midkey
        Str &= _Color.R & "," & _Color.G & "," & _Color.B & Midkey

        Str &= _Locs & Midkey
        Str &= _Title_Data & Midkey

        Str &= ETA_Override_Min & Midkey
        Str &= ETA_Adjustment & Midkey
        Str &= Price_Adjustment & Midkey

        Str &= Sub_Area_Pricing.ToString & Midkey
        Str &= Message_To_Dispatch & Midkey
        Str &= Auto_Select_Location.ToString() & Midkey
        Str &= Locksmith_Only.ToString() & Midkey


        Dim Ser_Excl As String = ""
        For Each sID As Guid In Services_Excluded
            Ser_Excl &= sID.ToString & "*"

        Next
        Str &= Ser_Excl & Midkey


        Dim rules As String = ""
        For Each r As Account_Rule__Detail In Acc_Rule_List
            rules &= r.Compile

        Next

        Str &= rules & Midkey
        Str &= No_Coverage.ToString() & Midkey
        Str &= ETA_Override_Max.ToString() & Midkey


        Str &= Me.Lanmenix_AutoAssign__Enabled & Midkey
        Str &= Me.Lanmenix_AutoAssign__Delay & Midkey
        Str &= Me.OOA_To_Payroll & Midkey
        Str &= Me.Informational_Only & Midkey


        '*********************
        Return Str & "Yi1c\"
    End Function

    ''' <summary>
    ''' sBatch is passed ByRef so Cut can take this record, up to its terminator, off the batch
    ''' string. All later parsing works on the local copy sTemp, one field per Cut call.
    ''' </summary>
    Public Sub Decompile_v1(ByRef sBatch As String)
        '******************
        With Me
            Dim sTemp As String = Cut(sBatch, "Yi1c\")


            ._ZoneName = Cut(sTemp, Midkey)
            ._ID = Cut(sTemp, Midkey)

            Dim TempColor As String = Cut(sTemp, Midkey)
            If TempColor <> "" Then
                ' The three Cut calls take R, G and B in order. CByte throws if a part is not a
                ' number from 0 to 255.
                ._Color = Color.FromArgb(255, CByte(Cut(TempColor, ",")), CByte(Cut(TempColor, ",")), CByte(Cut(TempColor, ",")))

            Else
                ' An empty colour field falls back to black instead of failing.
                ._Color = Color.Black
            End If
            ._Locs = Cut(sTemp, Midkey)

            _Title_Data = Cut(sTemp, Midkey)

            Poly_Point_List = New List(Of PointD)
            Poly_List = New List(Of Poly__Detail)

            ' Each Poly__Detail is built from the front of _Locs, and the loop relies on that
            ' constructor shortening _Locs. As a result, _Locs is empty once all polygons are
            ' loaded.
            Do Until _Locs = ""
                Poly_List.Add(New Poly__Detail(Me._Locs))

            Loop


            Title_Point_List = New List(Of PointD)
            Title_Point_List.AddRange(Collect_Title_PointD)

            ' Fields from here on are read in the same order Compile_v1 wrote them; reordering
            ' either method misaligns every later value.
            ETA_Override_Min = sDecimal(Cut(sTemp, Midkey))
            ETA_Adjustment = sDecimal(Cut(sTemp, Midkey))
            Price_Adjustment = sDecimal(Cut(sTemp, Midkey))
            Sub_Area_Pricing = sBool(Cut(sTemp, Midkey))
            Me.Message_To_Dispatch = Cut(sTemp, Midkey)
            Auto_Select_Location = sLong(Cut(sTemp, Midkey))

            Locksmith_Only = sBool(Cut(sTemp, Midkey))

            'Services Excluded
            Services_Excluded.Clear()
            Dim ServicesTEMP As String = Cut(sTemp, Midkey)
            Do Until ServicesTEMP = ""
                Dim id As Guid = sGuid(Cut(ServicesTEMP, "*"))
                If id = Guid.NewGuid Then Continue Do
                Services_Excluded.Add(id)
            Loop

            'Account Rules 
            ServicesTEMP = Cut(sTemp, Midkey)
            Acc_Rule_List.Clear()
            Acc_Rule_List__IDs.Clear()

            Do Until ServicesTEMP = ""
                Dim rule As New Account_Rule__Detail
                rule.DeCompile(ServicesTEMP)
                Acc_Rule_List__IDs.Add(rule.ID)
                Acc_Rule_List.Add(rule)
            Loop

            No_Coverage = sBool(Cut(sTemp, Midkey))
            ETA_Override_Max = sDecimal(Cut(sTemp, Midkey))


            Lanmenix_AutoAssign__Enabled = sBool(Cut(sTemp, Midkey))
            Lanmenix_AutoAssign__Delay = sInt(Cut(sTemp, Midkey))
            OOA_To_Payroll = sDecimal(Cut(sTemp, Midkey))
            Informational_Only = sBool(Cut(sTemp, Midkey))
        End With


    End Sub

    ''' <summary>
    ''' Writes only name, ID, colour, point list and title points. For the "HEADER" zone the point
    ''' list is not rebuilt, and whatever _Locs already holds is written.
    ''' </summary>
    Public Function Compile_OLD() As String

        'save poly here
        If _ID <> "HEADER" Then
            '*********************
            _Locs = ""
            For Each Pt As PointD In Poly_Point_List
                _Locs &= Pt.x.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Pt.y.ToString(System.Globalization.CultureInfo.InvariantCulture) & "*"

            Next
        End If
        '*********************
        Me._Title_Data = ""
        For Each Pt As PointD In Title_Point_List
            _Title_Data &= Pt.x.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Pt.y.ToString(System.Globalization.CultureInfo.InvariantCulture) & "*"

        Next
        '*********************
        Dim Str As String

        Str = ""
        Str &= _ZoneName & Midkey
        Str &= _ID & Midkey
        Str &= _Color.R & "," & _Color.G & "," & _Color.B & Midkey
        Str &= _Locs & Midkey
        Str &= _Title_Data & Midkey


        '*********************
        Return Str & "Yi1c\"
    End Function

    ''' <summary>
    ''' Reads the five-field layout written by Compile_OLD and leaves the newer settings untouched.
    ''' </summary>
    Public Sub Decompile_OLD(ByRef sBatch As String)
        '******************
        With Me
            Dim sTemp As String = Cut(sBatch, "Yi1c\")


            ._ZoneName = Cut(sTemp, Midkey)
            ._ID = Cut(sTemp, Midkey)

            Dim TempColor As String = Cut(sTemp, Midkey)
            If TempColor <> "" Then
                ._Color = Color.FromArgb(255, CByte(Cut(TempColor, ",")), CByte(Cut(TempColor, ",")), CByte(Cut(TempColor, ",")))

            Else
                ._Color = Color.Black
            End If
            ._Locs = Cut(sTemp, Midkey)

            _Title_Data = Cut(sTemp, Midkey)

            ' The "HEADER" zone gets an empty point list even if its record carries point text.
            If _ID = "HEADER" Then
                Poly_Point_List = New List(Of PointD)
            Else
                Poly_Point_List = New List(Of PointD)
                Poly_Point_List.AddRange(Collect_PointD)
            End If

            Title_Point_List = New List(Of PointD)
            Title_Point_List.AddRange(Collect_Title_PointD)

        End With


    End Sub

    Public Function Collect_PointD() As PointD()
        Dim LocTemp As String
        LocTemp = Me._Locs

        Dim pLocs As New List(Of PointD)
        Do Until LocTemp = ""
            Dim cPoint As New PointD(0, 0)
            Decimal.TryParse(Cut(LocTemp, ","), System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, cPoint.x)
            Decimal.TryParse(Cut(LocTemp, "*"), System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, cPoint.y)
            pLocs.Add(cPoint)
        Loop

        Return pLocs.ToArray

    End Function

    Public Function Collect_Title_Data() As String
        Return _Title_Data
    End Function

    ''' <summary>
    ''' Same pair format as Collect_PointD, but read from the stored title text.
    ''' </summary>
    Public Function Collect_Title_PointD() As PointD()
        Dim TitleTEMP As String
        TitleTEMP = Me._Title_Data

        Dim pLocs As New List(Of PointD)
        Do Until TitleTEMP = ""
            Dim cPoint As New PointD(0, 0)
            Decimal.TryParse(Cut(TitleTEMP, ","), System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, cPoint.x)
            Decimal.TryParse(Cut(TitleTEMP, "*"), System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, cPoint.y)
            pLocs.Add(cPoint)
        Loop

        Return pLocs.ToArray

    End Function

    ''' <summary>
    ''' Returns Nothing when the list is empty or every point is 999999 or more away.
    ''' </summary>
    Friend Function get_Closest__Title(loc As Map.Location) As PointD
        ' The starting value of 999999 means only points closer than that are accepted. Ties keep
        ' the earlier point in the list.
        Dim Shortest_PointD As PointD = Nothing
        Dim Shortest_Dis As Decimal = 999999

        For Each pt In Title_Point_List
            ' Title points are passed as x then y, against the map location's latitude then
            ' longitude converted to Decimal.
            Dim Temp_Dis As Decimal = geo.Distance(pt.x, pt.y, CDec(loc.Latitude), CDec(loc.Longitude))
            If Temp_Dis < Shortest_Dis Then
                Shortest_PointD = pt
                Shortest_Dis = Temp_Dis
            End If

        Next

        Return Shortest_PointD

    End Function


    ''' <summary>
    ''' Returns the first rule whose ID matches, or Nothing when no rule matches.
    ''' </summary>
    Friend Function get_Rule(UID As Guid) As Account_Rule__Detail
        For Each rule In Acc_Rule_List
            If rule.ID = UID Then Return rule

        Next
        Return Nothing

    End Function

    ''' <summary>
    ''' The count is shown as-is, so a single rule reads "1 Accounts Adjusted".
    ''' </summary>
    Friend Function get_Account_Rules() As String
        If Acc_Rule_List.Count = 0 Then
            Return "No Account Rules"

        Else
            Return Acc_Rule_List.Count & " Accounts Adjusted"

        End If
    End Function

    Friend Function get_Lanmenix_Setting() As String
        If Me.Lanmenix_AutoAssign__Enabled = False Then Return ""

        ' Any delay of 1 or less, including 0 or a negative value, is shown as 1 min. A delay of 5
        ' shows as "Enabled: 5 mins".
        Return "Enabled: " & IIf(Me.Lanmenix_AutoAssign__Delay > 1, (Me.Lanmenix_AutoAssign__Delay & " mins"), " 1 min")


    End Function


#End Region


End Class
End Namespace
