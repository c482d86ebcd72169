Namespace PRIRELOR.LORRILIA
Public Class Vehicle_Pricing_Header__Detail
    Public ID As String
    Public Group As String
    Public Price As String
    Public Quotable As Boolean
    Public Message As String = ""
    Public Messag_To_Customer As String
    'PRICING IF - CONSOLIDATED and other vehicles
    Public Price2 As String 'SECOND PRICE (OQ, DDE, dCi, ECUT)
    Public Override As Boolean
    Private Prices As String
    Public UID As Guid
    Private Const MidKey As String = "Qiiq"
    Public Groups As New List(Of Vehicle_Pricing___Detail)

    Public Price_List As New List(Of Part_Price__Detail)
    ''' <summary>
    ''' MemberwiseClone is shallow, so the clone shares the same Groups and Price_List objects.
    ''' </summary>
    Function clone() As Vehicle_Pricing_Header__Detail
        Return Me.MemberwiseClone
    End Function

    ''' <summary>
    ''' Breaks text longer than 100 characters at the first space at or after index 90. The space
    ''' starts the next piece. Example: 150 characters with a space at 95 give a 95-character line
    ''' and a 55-character remainder. With no such space, the rest is appended unbroken.
    ''' </summary>
    Friend Function get_Message_Chopped() As String
        Dim sMod As String = ""
        Dim s As String = Message
        While Not String.IsNullOrEmpty(s)
            If s.Length > 100 Then
                Dim n As Integer = s.IndexOf(" ", 90)
                If n = -1 Then
                    sMod &= s
                    s = ""
                Else
                    sMod &= s.Substring(0, n) & vbCrLf
                    s = s.Substring(n)
                End If
            Else
                sMod &= s
                s = ""
            End If
        End While
        Return sMod
    End Function

    Friend Function get_PriceList_Short() As String
        Dim sMod As String = ""
        For Each p In Price_List
            sMod &= p.ID_Key & ": Labor " & p.Labor & ", CoG " & p.CoG & vbCrLf
        Next
        Return sMod
    End Function
    ''' <summary>
    ''' Matches exact make and model IDs and the exact Year_Range text, not whether a year falls
    ''' inside the range.
    ''' </summary>
    Friend Function get_YMM(make As Integer, model As Integer, year As String) As Vehicle_Pricing___Detail
        For Each grp In Groups
            If grp.Make_ID = make And grp.Model_ID = model And year = grp.Year_Range Then Return grp
        Next
        Return Nothing
    End Function

    Sub Decompile(ByRef sData As String)
        Dim s As String = Cut(sData, "}C/Rx")
        Dim p As String = Cut(s, "l7;r")
        ID = Cut(p, MidKey)
        Group = Cut(p, MidKey)
        Price = Cut(p, MidKey)
        Quotable = sBool(Cut(p, MidKey))
        Message = Cut(p, MidKey)
        Price2 = Cut(p, MidKey)
        Override = sBool(Cut(p, MidKey))
        Prices = Cut(p, MidKey)
        UID = sGuid(Cut(p, MidKey))
        ' A record saved without a UID gets a different one on each load until it is compiled
        ' again.
        If UID = Guid.Empty Then UID = Guid.NewGuid
        Messag_To_Customer = Cut(p, MidKey)

        Groups.Clear()

        While False = String.IsNullOrEmpty(s)
            Dim o As New Vehicle_Pricing___Detail
            o.Decompile(s)
            If o.Make_ID = 0 Then o.Make_Name = " All Makes"
            Groups.Add(o)
        End While
        ' Stored prices must load before the migration below, so the Count checks see them.
        ' Example: one stored price and Price2 "45" add a "%2" entry with Labor and Retail 45.
        Decompile_Prices()
        If Currency.Cleand(Price) > 0 Then
            If Price_List.Count = 0 Then
                Dim pt As New Part_Price__Detail
                pt.ID_Key = "%1"
                pt.Markup = ""
                pt.Retail = Currency.Cleand(Price)
                pt.Labor = Currency.Cleand(Price)
                Price_List.Add(pt)
            End If
            Price = ""
        End If
        If Currency.Cleand(Price2) > 0 Then
            If Price_List.Count < 2 Then
                Dim pt As New Part_Price__Detail
                pt.ID_Key = "%2"
                pt.Markup = ""
                pt.Retail = Currency.Cleand(Price2)
                pt.Labor = Currency.Cleand(Price2)
                Price_List.Add(pt)
            End If
            Price2 = ""
        End If
    End Sub

    Private Sub Decompile_Prices()
        Dim s As String = Prices


        Price_List.Clear()
        While False = String.IsNullOrEmpty(s)
            Dim p As New Part_Price__Detail
            p.Decompile(s)
            Price_List.Add(p)
        End While
    End Sub
    Private Sub Compile_Prices()
        Dim s As String = ""
        For Each p In Price_List
            s &= p.Compile
        Next
        Prices = s
    End Sub
    ''' <summary>
    ''' Any exception yields an empty string, and callers that concatenate records then write
    ''' nothing for this group.
    ''' </summary>
    Friend Function Compile() As String
        Try
            Dim s As String = ""
            s &= ID & MidKey
            s &= Group & MidKey
            s &= Price & MidKey
            s &= Quotable & MidKey
            s &= Message & MidKey
            s &= Price2 & MidKey
            s &= Override & MidKey
            ' Must run before Prices is appended, or edits to Price_List are not saved.
            Compile_Prices()
            s &= Prices & MidKey
            s &= UID.ToString & MidKey
            s &= Messag_To_Customer & MidKey
            s &= "l7;r"
            For Each y In Groups
                s &= y.Compile
            Next
            s &= "}C/Rx"
            Return s
        Catch ex As Exception
            Return ""
        End Try
    End Function
    Friend Function Display() As String
        Return Group
    End Function
End Class
End Namespace
