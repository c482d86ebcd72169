Namespace PRIRELOR.LORRILIA
Public Class Part_Price__Detail
    Public ID_Key As String
    Public Labor As Decimal
    Public Markup As String
    Public Retail As Decimal
    Public ServiceProgramming As Decimal
    Public Upcharge As Decimal
    Public CoG As Decimal
    Public Notes As String
    Public Lock_Price As Boolean
    Private Const mKey As String = "3A#z"
    Private Const eKey As String = "Z9r3!"
    Public Special_Vechicle_Upcharge As Decimal

    ''' <summary>
    ''' Returns the combined markup as text without computing a price. Two percents add, so "10%"
    ''' with modifier "5%" gives "15%" when Currency.Cleand reads them as 10 and 5. A percent
    ''' modifier on a flat markup scales that amount. A flat modifier on a percent markup is
    ''' appended as currency text.
    ''' </summary>
    Function Markup_With_Mod(mod_Markup As String) As String
        If String.IsNullOrEmpty(mod_Markup) Then
            Return Markup
        ElseIf mod_Markup.Contains("%") Then 'PERCENT BASED
            If Markup.Contains("%") Then
                Return (Currency.Cleand(mod_Markup) + Currency.Cleand(Markup)) & "%"
            Else
                If Currency.Cleand(Markup) = 0 Then
                    Return mod_Markup
                Else
                    Return Lookup_With_Mod(Currency.Cleand(Markup), mod_Markup)
                End If
            End If
        Else    'DOLLAR - FLAT
            If Currency.Cleand(mod_Markup) > 0 Then
                If Markup.Contains("%") Then
                    Return Markup & " +" & Currency.Cleand(mod_Markup).ToString("c")
                Else
                    Return (Currency.Cleand(mod_Markup) + Currency.Cleand(Markup)).ToString("c")
                End If
            Else
                Return Markup
            End If
        End If

    End Function
    ''' <summary>
    ''' Uses the same merge as Markup_With_Mod, but a flat modifier on a percent markup goes into
    ''' ret and is added after the markup is applied. Example: CoG 100 with no CoG modifier, Markup
    ''' "20%" and modifier "5" gives 120, plus 5, so 125.
    ''' </summary>
    Function Parts(mod_Markup As String, mod_CoG As String) As Decimal
        Dim m As String = ""
        Dim ret As Decimal = 0
        If mod_Markup.Contains("%") Then 'PERCENT BASED
            If Markup.Contains("%") Then
                m = (Currency.Cleand(mod_Markup) + Currency.Cleand(Markup)) & "%"
            Else
                If Currency.Cleand(Markup) = 0 Then
                    m = mod_Markup
                Else
                    m = Lookup_With_Mod(Currency.Cleand(Markup), mod_Markup)
                End If
            End If
        Else    'DOLLAR - FLAT
            If Currency.Cleand(mod_Markup) > 0 Then
                If Markup.Contains("%") Then
                    m = Markup
                    ret = Currency.Cleand(mod_Markup)
                Else
                    m = (Currency.Cleand(mod_Markup) + Currency.Cleand(Markup)).ToString("c")
                End If
            Else
                m = Markup
            End If
        End If
        Return Lookup_With_Mod(Lookup_With_Mod(CoG, mod_CoG), m) + ret
    End Function
    Function Compile() As String
        Dim sReturn As String = ""
        sReturn &= ID_Key & mKey
        sReturn &= Labor & mKey
        sReturn &= Markup & mKey
        sReturn &= Retail & mKey
        sReturn &= ServiceProgramming & mKey
        sReturn &= Upcharge & mKey
        sReturn &= CoG & mKey
        sReturn &= Notes & mKey
        sReturn &= Lock_Price.ToString & mKey
        sReturn &= Special_Vechicle_Upcharge & mKey

        Return sReturn & eKey
    End Function

    ''' <summary>
    ''' Reads one record written by Compile from the front of sData. Callers loop until sData is
    ''' empty, so Cut must leave the unread rest in the variable. A stored Markup of "0" comes back
    ''' as no markup.
    ''' </summary>
    Sub Decompile(ByRef sData As String)
        Dim s As String = Cut(sData, eKey)
        ID_Key = Cut(s, mKey)
        Labor = sDecimal(Cut(s, mKey))
        Markup = Cut(s, mKey)
        If Markup = "0" Then Markup = ""
        Retail = sDecimal(Cut(s, mKey))
        ServiceProgramming = sDecimal(Cut(s, mKey))
        Upcharge = sDecimal(Cut(s, mKey))
        CoG = sDecimal(Cut(s, mKey))
        Notes = Cut(s, mKey)
        Lock_Price = sBool(Cut(s, mKey))
        Special_Vechicle_Upcharge = sDecimal(Cut(s, mKey))

    End Sub

    ''' <summary>
    ''' Upcharge and Special_Vechicle_Upcharge are not part of this sum; Apply_Mods adds Upcharge
    ''' separately.
    ''' </summary>
    Function get_Full_Price(mod_Labor As String, mod_Markup As String, mod_CoG As String, mod_ServiceProgramming As String) As Decimal
        Return 0 _
                + Lookup_With_Mod(Labor, mod_Labor) _
                + Parts(mod_Markup, mod_CoG) _
                + Lookup_With_Mod(ServiceProgramming, mod_ServiceProgramming)
    End Function
    ''' <summary>
    ''' Example: Amt 200 gives 220 with "10%", 215 with "15", and stays 200 with an empty modifier.
    ''' </summary>
    Function Lookup_With_Mod(Amt As Decimal, sMod As String) As Decimal
        If String.IsNullOrEmpty(sMod) Then
            Return Amt
        ElseIf sMod.Contains("%") Then
            Dim n As New Decimal(Currency.Cleand(sMod) * 0.01)
            Return Amt + (n * Amt)
        End If
        Return Amt + Currency.Cleand(sMod)
    End Function
End Class
End Namespace
