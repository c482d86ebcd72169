Imports WelroTra.PRIRELOR.Ecomm

Namespace PRIRELOR.LORRILIA
Public Class Pricing_Profile__Detail

    Public Profile_Type As Integer
    Public TC_Range As String
    Public Programming_Type As String
    Public Parts_Code As String
    Public Title As String
    Public ID As Long
    Public Machine_Type As String
    Public SVP As String
    Public Misc As String
    Public Diff As String
    Public DT_Changed As DateTime
    Public Temp_ExpireTime As DateTime


    Public SVP__List As New List(Of Vehicle_Pricing_Header__Detail)
    Public Pricing__List As New List(Of Pricing__Match_Groups_v3)
    Public Profile_Version As String
    Public Global_Mods As String
    Public Auto_Sync As Boolean
    Public Auto_Sync_Exceptions As Boolean

    Public Mod_Labor As String
    Public Mod_Markup As String
    Public Mod_ServiceProgramming As String
    Public Mod_Upcharge As String
    Public Mod_CoG As String

    Public Approved_Users As String

    Private Const MKey As String = "kxoeU"
    Private Const ZKey As String = "uMt0CiA"
    Friend Const Acess_MKey As String = "(la"
    Friend Const Acess_ZKey As String = "Z4T4@"

    ReadOnly Property is_New_Ver As Boolean
        Get
            Return String.IsNullOrEmpty(Profile_Version) = False
        End Get
    End Property
    Function Compile_v2(SelPG As Pricing__Match_Groups_v3) As String
        Dim sReturn As String = ""
        If SelPG Is Nothing Then
            Compile__SVP()
        Else
            SVP = SelPG.Compile(Pricing__List)
        End If
        Compile__Global_Mods()
        sReturn &= ID & MKey & Approved_Users & MKey & SVP & MKey & Global_Mods & MKey & Auto_Sync & MKey & Title & MKey & Auto_Sync_Exceptions & MKey & Profile_Type & MKey
        Return sReturn & ZKey
    End Function
    ''' <summary>
    ''' Consumes one ZKey-terminated record and returns what remains inside it after the eight
    ''' fields. TC_Range, Diff and the other older-layout fields are left untouched.
    ''' </summary>
    Function Decompile_v2(ByRef sBatch As String) As String
        Dim s As String = Cut(sBatch, ZKey)
        ID = sLong(Cut(s, MKey))
        Approved_Users = Cut(s, MKey)
        SVP = Cut(s, MKey)
        Global_Mods = Cut(s, MKey)
        Auto_Sync = sBool(Cut(s, MKey))
        Title = Cut(s, MKey)
        Auto_Sync_Exceptions = sBool(Cut(s, MKey))
        Profile_Type = sInt(Cut(s, MKey))
        ' SVP must be assigned before these calls, since both the header list and the match-group
        ' list are parsed from the same SVP text.
        Decompile__SVP()
        Decompile__PricingList()
        Decompile__Global_Mods()
        Return s
    End Function

    Sub Decompile(ByRef sBatch As String)
        Dim s As String = Cut(sBatch, "5?@|z")

        Title = Cut(s, "M|pk")
        TC_Range = Cut(s, "M|pk")
        Diff = Cut(s, "M|pk")
        Programming_Type = Cut(s, "M|pk")
        Parts_Code = Cut(s, "M|pk")
        Machine_Type = Cut(s, "M|pk")
        ID = sLong(Cut(s, "M|pk"))
        DT_Changed = Date_TS.set_SDT(Cut(s, "M|pk"))
        Misc = Cut(s, "M|pk")
        SVP = Cut(s, "M|pk")
        Profile_Version = Cut(s, "M|pk")
        Global_Mods = Cut(s, "M|pk")
        Decompile__Global_Mods()
        Auto_Sync = sBool(Cut(s, "M|pk"))
        Approved_Users = Cut(s, "M|pk")
        Auto_Sync_Exceptions = sBool(Cut(s, "M|pk"))
        Profile_Type = sInt(Cut(s, "M|pk"))

        Decompile__SVP()
        Decompile__PricingList()


    End Sub
    Function Compile() As String
        Dim sReturn As String = ""
        sReturn &= Title & "M|pk"
        sReturn &= TC_Range & "M|pk"
        sReturn &= Diff & "M|pk"
        sReturn &= Programming_Type & "M|pk"
        sReturn &= Parts_Code & "M|pk"
        sReturn &= Machine_Type & "M|pk"
        sReturn &= ID.ToString & "M|pk"
        sReturn &= Date_TS.get_SDT(DT_Changed) & "M|pk"
        sReturn &= Misc & "M|pk"
        sReturn &= SVP & "M|pk"
        sReturn &= Profile_Version & "M|pk"
        Compile__Global_Mods()
        sReturn &= Global_Mods & "M|pk"
        sReturn &= Auto_Sync.ToString & "M|pk"
        sReturn &= Approved_Users & "M|pk"
        sReturn &= Auto_Sync_Exceptions.ToString & "M|pk"
        sReturn &= Profile_Type.ToString & "M|pk"
        Return sReturn & "5?@|z"

    End Function


    ''' <summary>
    ''' Clear empties the previous list object, which any other holder of that reference also sees,
    ''' before the field gets the new list parsed from SVP.
    ''' </summary>
    Friend Sub Decompile__PricingList()
        Pricing__List.Clear()
        Pricing__List = New Pricing__Match_Groups_v3().Decompile(SVP)
    End Sub
    Friend Sub Compile__SVP()
        Dim sReturn As String = ""
        For Each p In SVP__List
            sReturn &= p.Compile
        Next
        SVP = sReturn
    End Sub

    Friend Sub Decompile__SVP()
        SVP__List.Clear()
        Dim s As String = SVP
        While s <> ""
            Dim p As New Vehicle_Pricing_Header__Detail
            p.Decompile(s)
            SVP__List.Add(p)

        End While
        SVP__List.Sort(Function(xx, y) xx.Group.CompareTo(y.Group))
    End Sub
    Friend Sub Decompile__Global_Mods()
        Dim s As String = Global_Mods
        Mod_Labor = Cut(s, "X8@.")
        Mod_Markup = Cut(s, "X8@.")
        Mod_ServiceProgramming = Cut(s, "X8@.")
        Mod_Upcharge = Cut(s, "X8@.")
        Mod_CoG = Cut(s, "X8@.")
    End Sub
    Friend Sub Compile__Global_Mods()
        Dim sReturn As String = ""
        sReturn &= Mod_Labor & "X8@."
        sReturn &= Mod_Markup & "X8@."
        sReturn &= Mod_ServiceProgramming & "X8@."
        sReturn &= Mod_Upcharge & "X8@."
        sReturn &= Mod_CoG & "X8@."
        Global_Mods = sReturn
    End Sub
    ''' <summary>
    ''' Example: Upcharge 20 with Mod_Upcharge "10%" adds 22 on top of the modified full price.
    ''' </summary>
    Friend Function Apply_Mods(o As Vehicle_Pricing_Header__Detail, p As Part_Price__Detail) As Decimal
        Return p.get_Full_Price(Mod_Labor, Mod_Markup, Mod_CoG, Mod_ServiceProgramming) + p.Lookup_With_Mod(p.Upcharge, Mod_Upcharge)
    End Function

    ''' <summary>
    ''' Performs a linear search by UID and returns Nothing when no group matches.
    ''' </summary>
    Friend Function get_Group(group_UID As Guid) As Vehicle_Pricing_Header__Detail
        For Each group In SVP__List
            If group.UID = group_UID Then
                Return group
            End If
        Next
        Return Nothing
    End Function

    Friend Function is_Synced() As Boolean
        If Auto_Sync = True Or Auto_Sync_Exceptions = True Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' The members are declared without values, so LSConnect is 0 and EComm_Override is 1 in the
    ''' Integer Profile_Type.
    ''' </summary>
    Enum Profile_Types
        LSConnect
        EComm_Override
    End Enum
End Class
End Namespace
