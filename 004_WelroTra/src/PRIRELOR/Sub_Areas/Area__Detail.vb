Imports WelroTra.PRIRELOR.Location
Namespace PRIRELOR.Sub_Areas
Public Class Area__Detail

    ' --- Required fields for Data Table ---
    Public UID As Long             ' [SubArea_UID]

    ' --- Required fields for .dat File
    Public Area_Name As String      ' deprecated

    Public Tax_Rate As Decimal
    Public OOA_Charge As Decimal
    Public Location_Num__PHASEOUT As Single

    ' Phase into the future
    Public Location_Pointer As Integer = 0
    Public OOA_Charge_night As Decimal
    Public CoverType As Byte '  0 - city, 1 - State, 2 - National, 3 - Area Of Effect
    Public Message As String
    Public Inside_Zone As Byte

    ' Phase OUT (mostly gone from .Dat file)

    Public State_Initial As String
    Public Dup As Boolean
    Public Do_Not_Cover__Message As String
    'Future  (No longer used)
    Public Additional_Charge As String
    Public Additional_ETA As String
    Public No_EDU As Boolean
    Public Services_Provided As String

    'Future For All
    Public Loc_ID As Long

    Public Tax_Area As String
    Public Location As Location__Detail
    Private Const Key_Mid As String = "hg95ks"
    Public Const Key_Znd = "juAfj4"
    ''' <summary>
    ''' Loads Location from Loc_ID only when it is still Nothing. An existing Location is kept even
    ''' if Loc_ID has since changed. Returns False only when the lookup finds nothing.
    ''' </summary>
    Public Function Location_Set() As Boolean

        If IsNothing(Me.Location) Then
            Me.Location = Locations.Get_Location(Loc_ID)
            If IsNothing(Me.Location) Then Return False
            Return True

        End If
        Return True
    End Function
    Public Function Compile() As String
        ' For Phase Out - it MUST stay the same between phase in to back to removed

        Return "" & UID & Key_Mid & Area_Name & Key_Mid &
            Tax_Rate & Key_Mid & OOA_Charge & Key_Mid & Location_Num__PHASEOUT & Key_Mid &
             OOA_Charge_night & Key_Mid & CoverType & Key_Mid & Message & Key_Mid & Inside_Zone & Key_Mid & State_Initial & Key_Mid & Dup & Key_Mid & Do_Not_Cover__Message & Key_Mid & Additional_Charge & Key_Mid & Additional_ETA & Key_Mid & No_EDU & Key_Mid & Services_Provided & Key_Mid & Tax_Area & Key_Mid & Loc_ID.ToString & Key_Mid & Key_Znd
        End Function

    ''' <summary>
    ''' sBlock is ByRef so callers can read record after record from one string. Each field is read
    ''' in the order Compile writes it.
    ''' </summary>
    Public Sub DeCompile(ByRef sBlock As String)
        ' For Phase Out - it MUST stay the same between phase in to back to removed
        Dim sTemp As String = Cut(sBlock, Key_Znd)

        UID = sLong(Cut(sTemp, Key_Mid))
        Area_Name = Cut(sTemp, Key_Mid)
        Tax_Rate = Val(Cut(sTemp, Key_Mid))
        OOA_Charge = Val(Cut(sTemp, Key_Mid))
        Location_Num__PHASEOUT = Val(Cut(sTemp, Key_Mid))
        OOA_Charge_night = Val(Cut(sTemp, Key_Mid))
        CoverType = Val(Cut(sTemp, Key_Mid))
        Message = Cut(sTemp, Key_Mid)
        Inside_Zone = Val(Cut(sTemp, Key_Mid))
        State_Initial = Cut(sTemp, Key_Mid)
        ' Relies on implicit String-to-Boolean conversion of the "True"/"False" text that Compile
        ' writes.
        Dup = Cut(sTemp, Key_Mid)
        Do_Not_Cover__Message = Cut(sTemp, Key_Mid)
        Additional_Charge = Cut(sTemp, Key_Mid)
        Additional_ETA = Cut(sTemp, Key_Mid)
        No_EDU = Cut(sTemp, Key_Mid)
        Services_Provided = Cut(sTemp, Key_Mid)
        Tax_Area = Cut(sTemp, Key_Mid)
        Loc_ID = sLong(Cut(sTemp, Key_Mid))
    End Sub
End Class
End Namespace
