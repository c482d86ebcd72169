Namespace PRIRELOR.Discounts
Public Class Discount__Detail

    Public AutoNum As Long
    Public Title As String
    Public Discount_Type As Discount_Types
    Public Enum Discount_Types
        Dollar = 0
        Percent = 1
    End Enum
    Public Discount_Amt As String
    Public Discount_Code As String
    Public Target_Services As String
    ''' <summary>
    ''' Holds location IDs, each followed by "*", as in "3*7*". Empty means every location.
    ''' </summary>
    Public Target_Locations As String
    ''' <summary>
    ''' Compile does not write this field either, so it is not kept across a round trip.
    ''' </summary>
    Public Limit_Count As Integer
    Public isForever As Boolean
    Public DT_Start As Date
    Public DT_Expire As Date
    Public MA_ID As Long
    Public Active As Boolean

    Public Customer_Lineitem As String


    Private Const key_mid As String = "fhf="
    Private Const key_end As String = ")T1xd"

    ''' <summary>
    ''' Each field is followed by key_mid and the record ends with key_end. Discount_Type goes in as
    ''' its number, the Booleans as "True" or "False", and the dates go through Date_TS.SDT.
    ''' </summary>
    Public Function Compile() As String
        Compile = "" _
            & AutoNum & key_mid _
            & Title & key_mid _
            & Discount_Type & key_mid _
            & Discount_Amt & key_mid _
            & Target_Services & key_mid _
            & isForever & key_mid _
            & Date_TS.SDT(DT_Start) & key_mid _
            & Date_TS.SDT(DT_Expire) & key_mid _
            & Target_Locations & key_mid _
            & MA_ID & key_mid _
            & Active & key_mid _
            & Customer_Lineitem & key_mid _
            & key_end
    End Function
    ''' <summary>
    ''' sBlock is ByRef, so the caller sees any change Cut makes to it. This lets records stored one
    ''' after another be read in turn.
    ''' </summary>
    Public Sub DeCompile(ByRef sBlock As String)

        ' Only the text before key_end belongs to this record. Each Cut takes the next field, so
        ' this order must match Compile.
        Dim s As String = Cut(sBlock, key_end)
        AutoNum = Cut(s, key_mid)
        Title = Cut(s, key_mid)
        ' Compile stored the enum as its number, so sInt turns it back into 0 (Dollar) or 1
        ' (Percent).
        Discount_Type = sInt(Cut(s, key_mid))
        Discount_Amt = Cut(s, key_mid)
        Target_Services = Cut(s, key_mid)
        isForever = sBool(Cut(s, key_mid))
        DT_Start = Date_TS.set_SDT(Cut(s, key_mid))
        DT_Expire = Date_TS.set_SDT(Cut(s, key_mid))
        Target_Locations = Cut(s, key_mid)
        MA_ID = sLong(Cut(s, key_mid))
        Active = sBool(Cut(s, key_mid))
        Customer_Lineitem = Cut(s, key_mid)
    End Sub


    Friend Function getDiscount_Type() As String
        Return Discount_Type.ToString
    End Function

    Friend Function getDuration() As String
        ' A forever discount shows no dates.
        If isForever Then Return "Forever"
        ' The text is the shortest increment between the two dates, then the start and expiry
        ' dates.
        Return Date_TS.Shortest_Incrament(DT_Expire, DT_Start) & ":  " & DT_Start.ToShortDateString & " to " & DT_Expire.ToShortDateString
    End Function

    Friend Function getTarget_Services(services_Listed As List(Of Services.Service__Detail)) As String
        ' Target_Services holds service UIDs, each ended by "*". Empty means every service.
        If Not String.IsNullOrEmpty(Target_Services) Then
            Dim s As String = Target_Services
            Dim uid As Guid
            Dim final = ""
            While Not String.IsNullOrEmpty(s)
                uid = sGuid(Cut(s, "*"))
                ' A UID with no match in services_Listed adds nothing, so the result can be empty.
                For Each Service In services_Listed
                    If Service.UID = uid Then
                        final = final & Service.Short_Title & ","
                        Exit For
                    End If
                Next
            End While
            If Not String.IsNullOrEmpty(final) Then
                ' Drops the trailing comma, so "Wash,Dry," becomes "Wash,Dry".
                final = final.Substring(0, final.Length - 1).Trim
            End If

            Return final
        End If

        Return "All Services"
    End Function

    Friend Function getTarget_Locations(locList As List(Of Location.Location__Detail)) As String
        If String.IsNullOrEmpty(Target_Locations) Then Return "All MA Locations"
        Dim final = ""
        ' Names come out in the order of locList, not the order of Target_Locations.
        For Each loc As IDSS.Location.Location__Detail In locList
            ' Adding "*" in front makes each ID match only as a whole. With "3*7*", the search
            ' text is "*3*7*", which contains "*3*" and "*7*" but not "*37*".
            If ("*" & Target_Locations).Contains("*" & loc.Loc_ID & "*") Then
                final = final & loc.Loc_Name__Full & ","
            End If
        Next
        If Not String.IsNullOrEmpty(final) Then
            ' Drops the trailing comma. If no location matched, the result stays empty.
            final = final.Substring(0, final.Length - 1).Trim
        End If
        Return final
    End Function

End Class
End Namespace
