' Converts service titles to short display codes and back using two literal lookup tables, where
' each of the 17 pairs appears in both, so a listed title survives a round trip.
Namespace PRIRELOR.Services
Public Class Misc

    ''' <summary>
    ''' Matches the whole title against each Case, for example "Car Door Unlocking" gives "CDU".
    ''' </summary>
    Public Shared Function get_Short(ByVal sTitle As String) As String

        Select Case sTitle
            Case "Vehicle Inspection" : Return "VI"
            Case "Lock Pick" : Return "Pick"
            Case "Pet Unlocking" : Return "PDU"
            Case "Battery Assist" : Return "Bat"
            Case "Ultimate Lock" : Return "Ult"
            Case "Bus Locksmith" : Return "Bus.LS"
            Case "Auto Locksmith" : Return "Auto.LS"
            Case "Message" : Return "Msg"
            Case "Tire Change" : Return "Tire"
            Case "Car Door Unlocking" : Return "CDU"
            Case "Jumpstart" : Return "Jump"
            Case "Trunk Opening" : Return "Trunk"
            Case "Taxi" : Return "Cab"
            Case "Gas Delivery" : Return "Gas"
            Case "Air Service" : Return "Air"
            Case "Towing Service" : Return "Tow"
            Case "Res Locksmith" : Return "Res.LS"
            ' Unlisted titles come back unchanged rather than being blanked.
            Case Else : Return sTitle
        End Select

    End Function

    ''' <summary>
    ''' This is the inverse of get_Short: "Cab" gives "Taxi", so get_Long(get_Short("Taxi")) returns
    ''' "Taxi".
    ''' </summary>
    Public Shared Function get_Long(ByVal sTitle As String) As String

        Select Case sTitle
            Case "VI" : Return "Vehicle Inspection"
            Case "Pick" : Return "Lock Pick"
            Case "PDU" : Return "Pet Unlocking"
            Case "Bat" : Return "Battery Assist"
            Case "Ult" : Return "Ultimate Lock"
            Case "Bus.LS" : Return "Bus Locksmith"
            Case "Auto.LS" : Return "Auto Locksmith"
            Case "Msg" : Return "Message"
            Case "Tire" : Return "Tire Change"
            Case "CDU" : Return "Car Door Unlocking"
            Case "Jump" : Return "Jumpstart"
            Case "Trunk" : Return "Trunk Opening"
            Case "Cab" : Return "Taxi"
            Case "Gas" : Return "Gas Delivery"
            Case "Air" : Return "Air Service"
            Case "Tow" : Return "Towing Service"
            Case "Res.LS" : Return "Res Locksmith"
            ' Unknown codes, including a full title passed in by mistake, are returned as given.
            Case Else : Return sTitle
        End Select

    End Function

End Class
End Namespace
