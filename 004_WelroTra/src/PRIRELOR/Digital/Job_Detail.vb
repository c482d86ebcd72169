Namespace PRIRELOR.Digital
Public Class Job_Detail
#Region " ID Variables" '   ==========================================================================================
    ' Variables: Public
    Public Digital_UID As Guid
    Public Club_Name As String
    Public Handled As Integer
    Public Handled_By_Name As String
    Public Source_Type As String
    Public Vendor_ID As String
    Public PO As String
    Public GMT_Stamp As Date
    Public Vis_ID As String
    Public Responded_Type As Integer
    Public Responded_On As Date
    Public Responded_With As String
    Public Club_Response As Integer
    Public Loc_ID As Long

    ' Variables: Limited Block Scope
    Private Const key_mid As String = "yd}v"
    Private Const key_end As String = "ikxwm"

#End Region


#Region " Display Functions" '   ====================================================================================================
    Public Function get_Handled() As String
        ' Source type 200 shows no fetch state, whatever Handled holds.
        If (Source_Type = "200") Then Return ""

        If (Handled = 0) Then Return "Unfetched" Else Return "Fetched"
    End Function

    Public Function get_Souce_Type() As String
        ' Any code not listed here, including an unset Source_Type, falls through to
        ' Transcript/Fax.
        If (Source_Type = "2") Then Return "Digital" Else If (Source_Type = "50") Then Return "Tow Magic" Else If (Source_Type = "5") Then Return "Offer" Else If (Source_Type = "100") Then Return "Approved Digital" Else Return "Transcript/Fax"
    End Function

    Public Function get_Responded_On() As String
        ' A response type of 0 means no response, so the time is hidden. Otherwise only the local
        ' time of day is shown, without the date.
        If (Responded_Type = 0) Then Return "" Else Return Responded_On.ToLocalTime.ToLongTimeString
    End Function

    Public Function get_Responded_Type() As String

        If (Responded_Type = -1) Then Return "Failed Connection"
        If (Responded_Type = 0) Then Return ""
        If (Responded_Type = 1) Then Return "Accepted with ETA"
        If (Responded_Type = 2) Then Return "Declined"
        If (Responded_Type = 3) Then Return "Requested Phone Call"

        ' An unknown code comes back as its number, so 4 gives "4".
        Return Responded_Type
    End Function


    Public Function get_Club_Response() As String
        If (Club_Response = 0) Then Return ""
        If (Club_Response = 4) Then Return "Approved"
        If (Club_Response = 5) Then Return "Rejected"
        If (Club_Response = 6) Then Return "Cancelled"
        ' Codes 6 and 7 both read as Cancelled, and any other unknown code returns its number.
        If (Club_Response = 7) Then Return "Cancelled"

        Return Club_Response
    End Function

#End Region


#Region " Class/DB Function" '   =========================================================================================
    Public Function Compile() As String
        Return "" &
            Digital_UID.ToString & key_mid &
            Club_Name & key_mid &
            Handled & key_mid &
            Handled_By_Name & key_mid &
            Source_Type & key_mid &
            Vendor_ID & key_mid &
            PO & key_mid &
            Date_TS.get_SDT(GMT_Stamp) & key_mid &
            Vis_ID & key_mid &
            Responded_Type & key_mid &
            Date_TS.get_SDT(Responded_On) & key_mid &
            Responded_With & key_mid &
            Club_Response & key_mid &
            Loc_ID & key_mid &
            key_end
    End Function

    Public Sub DeCompile(ByRef sBlock As String)
        ' sJob holds the record text up to key_end, and each read below takes the next field from
        ' it in Compile's order.
        Dim sJob As String = Cut(sBlock, key_end)

        Me.Digital_UID = sGuid(Cut(sJob, key_mid))
        Me.Club_Name = Cut(sJob, key_mid)
        Me.Handled = sInt(Cut(sJob, key_mid))
        Me.Handled_By_Name = Cut(sJob, key_mid)
        Me.Source_Type = Cut(sJob, key_mid)
        Me.Vendor_ID = Cut(sJob, key_mid)
        Me.PO = Cut(sJob, key_mid)
        Me.GMT_Stamp = Date_TS.set_SDT(Cut(sJob, key_mid))
        Me.Vis_ID = Cut(sJob, key_mid)
        Me.Responded_Type = sInt(Cut(sJob, key_mid))
        Me.Responded_On = Date_TS.set_SDT(Cut(sJob, key_mid))
        Me.Responded_With = Cut(sJob, key_mid)
        Me.Club_Response = sInt(Cut(sJob, key_mid))
        ' Loc_ID is a Long, unlike the Integer codes, so it is read with sLong.
        Me.Loc_ID = sLong(Cut(sJob, key_mid))

    End Sub

#End Region

End Class
End Namespace
