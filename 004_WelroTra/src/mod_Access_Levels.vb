''' <summary>
''' Maps numbered permission slots to readable titles, and finds which access profile a user holds
''' at a given location. Access_Details is a fixed table of 101 slots that Setup_Access_Details
''' fills with a section, title and weight. Profile_Compare runs that setup itself, then walks two
''' strings of "0"/"1" flags whose character positions are those slot numbers. Fetch_Profile parses
''' a per-location profile string and looks the named profile ID up in Access_Lvls, which must
''' already be allocated elsewhere. Check_Acc_Profile first turns a Locs.Location index into that
''' location's ID_Num and then calls Fetch_Profile. An index of 0 serves as the no-profile result.
''' </summary>
Module mod_Access_Levels

    Public Structure strucAccess_Details
        Dim Section As String
        Dim Title As String
        Dim Description As String
        Dim Weight As Integer
    End Structure
    ''' <summary>
    ''' Fetch_Profile searches this from index 1, so the element at index 0 is never returned as a
    ''' match, and a result of 0 can mean no profile.
    ''' </summary>
    Public Access_Lvls() As IDSS.Access.oldAccess_Levels__Detail
    ''' <summary>
    ''' Slots run from 0 to 100. Slot 0 and every unassigned slot keep empty strings and Weight 0,
    ''' so readers must handle blank entries.
    ''' </summary>
    Public Access_Details(100) As strucAccess_Details

    ''' <summary>
    ''' Location_Access holds one "location ID_Num:profile ID" entry per location, each closed by "*".
    ''' Returns the index in Access_Lvls of the profile given for that location, or 0 when there is
    ''' none.
    ''' </summary>
    Public Function Fetch_Profile(ByVal Location_Access As String, ByVal Loc As Object) As Integer
        ' A Nothing input becomes empty, so the loop is skipped and 0 is returned.
        Dim s As String = If(Location_Access, "")
        ' The loop ends only once s is empty, so it relies on each Cut call shortening s.
        Do Until String.IsNullOrEmpty(s)
            Dim sEntry As String = Cut(s, "*")
            Dim sLoc As String = Cut(sEntry, ":")
            ' The two values are compared as numbers through Val, so "007" matches a Loc of 7. A
            ' blank or non-numeric location part gives 0, so it matches a Loc of 0 or Nothing.
            If Val(sLoc) = Val(CStr(Loc)) Then
                ' Only the first entry for a matching location is used; a later entry for the same
                ' location is never reached.
                For i As Integer = 1 To Access_Lvls.GetUpperBound(0)
                    ' Spaces around the profile part of the entry are ignored, but ID itself is
                    ' compared exactly as stored.
                    If Access_Lvls(i).ID = sEntry.Trim Then Return i
                Next
                ' When a location matches but no profile does, the search stops with 0 instead of
                ' looking at further entries.
                Return 0
            End If
        Loop
        Return 0
    End Function
    ''' <summary>
    ''' Fetch_Profile for the location at index iLoc of Locs.Location.
    ''' </summary>
    Public Function Check_Acc_Profile(ByVal Location_Access As String, ByVal iLoc As Integer) As Integer
        ' An out-of-range index yields 0, the same as no profile, instead of raising an exception.
        If iLoc < 0 OrElse iLoc > Locs.Location.GetUpperBound(0) Then Return 0
        Return Fetch_Profile(Location_Access, Locs.Location(iLoc).ID_Num)
    End Function
    ''' <summary>
    ''' Lists, one per line as "Title (Section)", the levels set in sWanted that sHave lacks; "" when
    ''' sHave covers them all.
    ''' </summary>
    Public Function Profile_Compare(ByVal sHave As String, ByVal sWanted As String) As String
        ' Filling the table on every call means titles are present even if nothing else has run
        ' the setup.
        Setup_Access_Details()
        Dim sReturn As String = ""
        sHave = If(sHave, "")
        sWanted = If(sWanted, "")
        ' Position i in each string is permission slot i, and any character other than "1" counts
        ' as not set.
        For i As Integer = 0 To sWanted.Length - 1
            If sWanted(i) <> "1"c Then Continue For
            ' When sHave is shorter than sWanted, every position past its end counts as lacking.
            ' Example: sHave "0110" and sWanted "0101" hold slot 1 in both, but slot 3 only in
            ' sWanted, so the result is "Call Search (Dispatch)" followed by a line break.
            If i < sHave.Length AndAlso sHave(i) = "1"c Then Continue For
            ' Slots with no title, such as 9, 11 or any position past 100, fall back to "Level n".
            If i <= Access_Details.GetUpperBound(0) AndAlso Not String.IsNullOrEmpty(Access_Details(i).Title) Then
                ' Every line, including the last, ends in vbCrLf, so a non-empty result always
                ' ends with a line break.
                sReturn &= Access_Details(i).Title & " (" & Access_Details(i).Section & ")" & vbCrLf
            Else
                sReturn &= "Level " & i & vbCrLf
            End If
        Next
        Return sReturn
    End Function
    ''' <summary>
    ''' Must run before Access_Details is read, or every slot stays blank. Calling it again rewrites
    ''' the same values. Description is never set here.
    ''' </summary>
    Public Sub Setup_Access_Details()
        ' Each permission is identified by its array slot, not by the order of these blocks, so
        ' moving an entry to another number changes which permission that slot means.
        With Access_Details(1)
            .Section = "Dispatch"
            .Title = "New Call"
            ' Weights are 1 throughout Dispatch, 2 or 8 in most other sections and 20 for
            ' Accounting. Nothing in this module reads Weight.
            .Weight = 1
        End With
        With Access_Details(2)
            .Section = "Dispatch"
            .Title = "Settings"
            .Weight = 1
        End With
        With Access_Details(3)
            .Section = "Dispatch"
            .Title = "Call Search"
            .Weight = 1
        End With
        With Access_Details(4)
            .Section = "Dispatch"
            .Title = "View Calls"
            .Weight = 1
        End With
        With Access_Details(5)
            .Section = "Dispatch"
            .Title = "Change Call"
            .Weight = 1
        End With
        With Access_Details(6)
            .Section = "Dispatch"
            .Title = "Change Status"
            .Weight = 1
        End With
        With Access_Details(7)
            .Section = "Dispatch"
            .Title = "ETA Requests"
            .Weight = 1
        End With
        With Access_Details(8)
            .Section = "Dispatch"
            .Title = "Display Live Calls"
            .Weight = 1
        End With

        '______________________________________________________________________________________
        With Access_Details(10)
            .Section = "Personnel"
            .Title = "Enter Personnel Section"
            .Weight = 2
        End With
        With Access_Details(12)
            .Section = "Personnel"
            .Title = "Passwords"
            .Weight = 8
        End With
        With Access_Details(13)
            .Section = "Personnel"
            .Title = "Title & Location"
            .Weight = 2
        End With
        With Access_Details(14)
            .Section = "Personnel"
            .Title = "Contact"
            .Weight = 2
        End With
        With Access_Details(15)
            .Section = "Personnel"
            .Title = "Outbound"
            .Weight = 2
        End With
        With Access_Details(16)
            .Section = "Personnel"
            .Title = "Access Levels"
            .Weight = 8
        End With
        With Access_Details(17)
            .Section = "Personnel"
            .Title = "Skill Sets"
            .Weight = 2
        End With
        With Access_Details(18)
            .Section = "Personnel"
            .Title = "Payroll"
            .Weight = 8
        End With
        With Access_Details(19)
            .Section = "Personnel"
            .Title = "Delete"
            .Weight = 2
        End With
        With Access_Details(20)
            .Section = "Personnel"
            .Title = "Advanced"
            .Weight = 2
        End With
        With Access_Details(21)
            .Section = "Personnel"
            .Title = "History"
            .Weight = 2
        End With

        '- - - - - - - - - - - - LOCATION - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - -
        With Access_Details(30)
            .Section = "Location"
            .Title = "Enter Location Section"
            .Weight = 2
        End With
        With Access_Details(31)
            .Section = "Location"
            .Title = "Sub Areas"
            .Weight = 2
        End With
        With Access_Details(32)
            .Section = "Location"
            .Title = "Pricing"
            .Weight = 2
        End With
        With Access_Details(33)
            .Section = "Location"
            .Title = "Location Color"
            .Weight = 2
        End With
        With Access_Details(34)
            .Section = "Location"
            .Title = "Misc Settings"
            .Weight = 2
        End With
        With Access_Details(35)
            .Section = "Location"
            .Title = "Discounts"
            .Weight = 2
        End With
        With Access_Details(36)
            .Section = "Location"
            .Title = "Referrals"
            .Weight = 2
        End With
        With Access_Details(37)
            .Section = "Location"
            .Title = "Access Profiles"
            .Weight = 8
        End With

        '- - - - - - - - - - - - - SVP - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - -
        With Access_Details(45)
            .Section = "SVP"
            .Title = "Enter SVP Section"
            .Weight = 2
        End With

        '- - - - - - - - - - - - - ACCOUNTS - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - -
        With Access_Details(46)
            .Section = "Accounts"
            .Title = "Enter Account Section"
            .Weight = 2
        End With

        '________________________________________________________________________________________________________________
        With Access_Details(50)
            .Section = "Reports"
            .Title = "Enter Report Section"
            .Weight = 8
        End With
        With Access_Details(51)
            .Section = "Reports"
            .Title = "Call Stats"
            .Weight = 8
        End With
        With Access_Details(52)
            .Section = "Reports"
            .Title = "Marketing"
            .Weight = 8
        End With
        With Access_Details(53)
            .Section = "Reports"
            .Title = "Tech Compare"
            .Weight = 8
        End With
        With Access_Details(54)
            .Section = "Reports"
            .Title = "Billing"
            .Weight = 8
        End With
        With Access_Details(55)
            .Section = "Reports"
            .Title = "Pay Summary"
            .Weight = 8
        End With

        'ACCOUNTING ----------------------------------------------------------------------
        With Access_Details(70)
            .Section = "Accounting"
            .Title = "Enter Accounting Section"
            .Weight = 20
        End With
        With Access_Details(71)
            .Section = "Accounting"
            .Title = "Enter Account Receivables Section"
            .Weight = 20
        End With

        'MISC
        With Access_Details(42)
            .Section = "Misc"
            .Title = "Own Drop Sheet"
            .Weight = 2
        End With
        With Access_Details(43)
            .Section = "Misc"
            .Title = "All Drop Sheets"
            .Weight = 8
        End With
        With Access_Details(80)
            .Section = "Misc"
            .Title = "Enter Complaint Section"
            .Weight = 2
        End With
        With Access_Details(81)
            .Section = "Misc"
            .Title = "Enter Dispatch Center Settings"
            .Weight = 2
        End With
    End Sub
End Module
