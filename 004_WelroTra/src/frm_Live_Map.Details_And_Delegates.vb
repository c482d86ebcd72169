Imports System.Collections.Concurrent
Imports System.Collections.Generic

Partial Public Class frm_Live_Map
    Inherits System.Windows.Forms.Form

    Partial Private Class Group_Detail
        '--------------------------------------
        Private Const key_mid As String = "ljm}"
        Private Const key_end As String = "nydte"
        '--------------------------------------
        Public Function Compile() As String
            Dim sDetail As String = ""
            '--------------------------------------
            sDetail &= IDs & key_mid
            sDetail &= Locs & key_mid
            sDetail &= ZL & key_mid
            sDetail &= Title & key_mid
            sDetail &= lat & key_mid
            sDetail &= lon & key_mid
            ' Every field, the last included, is followed by key_mid, so a record always ends with
            ' key_mid and then key_end.
            sDetail &= Loc_IDs & key_mid
            '----------------
            sDetail &= key_end
            Return sDetail
        End Function

        ''' <summary>
        ''' Field order must match Compile exactly: IDs, Locs, ZL, Title, lat, lon, Loc_IDs.
        ''' </summary>
        Public Sub DeCompile(ByRef sBlock As String)
            Dim sLine As String
            ' The record is taken up to key_end first, so the field cuts below stay inside that
            ' one record.
            sLine = Cut(sBlock, key_end)
            '----------------
            IDs = Cut(sLine, key_mid)
            Locs = Cut(sLine, key_mid)
            ' The conversions mirror Compile: ZL uses sDouble, and lat and lon use sDecimal.
            ZL = sDouble(Cut(sLine, key_mid))
            Title = Cut(sLine, key_mid)
            lat = sDecimal(Cut(sLine, key_mid))
            lon = sDecimal(Cut(sLine, key_mid))
            Loc_IDs = Cut(sLine, key_mid)
        End Sub
    End Class

    ''' <summary>
    ''' One candidate technician for a location, with distance, timing and route figures.
    ''' </summary>
    Public Class Closest__Detail
        ' Info on Tech Profile that is closest to a given Location
        Public Profile As PRIRELOR.Mapping.GPS_Profile
        Public Distance_Rough As Decimal
        Public Job_Time__Seconds As Decimal
        ''' <summary>
        ''' The constructor creates Route, so Find_Closest__Finished reads Route.Seconds and
        ''' Route.Miles with no null check.
        ''' </summary>
        Public Route As PRIRELOR.Mapping.Route_Summary
        Public Jobs_Not_Mapped As Integer
        Public Rough_ETA As String
        ''' <summary>
        ''' In the v2 path this holds seconds, and the list is sorted on it.
        ''' </summary>
        Public Sharp_ETA As Decimal
        ''' <summary>
        ''' This stays Nothing when routing fails, and the tech then gets no ETA and no grid row.
        ''' </summary>
        Public Route_Detail As PRIRELOR.Mapping.Bing.bing_route_details
        Public Atrail As List(Of String)
        '-----------------------------------------------------
        Public Sub New()
            Me.Atrail = New List(Of String)
            Me.Route = New PRIRELOR.Mapping.Route_Summary
        End Sub
    End Class

    Public Delegate Sub Refresh_Images__Result(ByVal img As Drawing.Image)
    Private Delegate Sub Find_Closest__Finished_Delegate(ByVal pList As List(Of Closest__Detail))
    ''' <summary>
    ''' Its signature matches Find_Closest_v2__Finished, which the worker thread calls through
    ''' Me.Invoke.
    ''' </summary>
    Private Delegate Sub Find_Closest_v2__Finished_Delegate(ByVal pList As List(Of Closest__Detail), ByVal run_detail As Boolean)
    '-----------------------------------------------------
    Private Enum Fetch_History__Methods
        Cell
        Vehicle
        Both
        ''' <summary>
        ''' TCP_Phone equals Cell (0) and TCP_GPS equals Vehicle (1), so each pair compares equal.
        ''' </summary>
        TCP_Phone = Cell
        TCP_GPS = Vehicle
    End Enum
    '-----------------------------------------------------
    Private Delegate Sub Update_GPS__Draw_TechsDel()
    Private Delegate Sub Update_GPS__Thread__Add_Update_PingDel(ByVal p As PRIRELOR.GPS.Device__Detail)

End Class
