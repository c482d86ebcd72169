Namespace PRIRELOR.Mapping
Public Class Account_Rule__Detail
    Public ID As Guid
    Public Block_Roadside As Boolean
    Public Block_Locksmith As Boolean
    Friend Block_CDU As Boolean
    Friend Block_Tire_Air As Boolean
    Friend Block_Jump As Boolean
    Friend Block_Gas As Boolean
    Friend Block_Battery As Boolean

    Private Const key_mid = "vj~e"
    Private Const key_end = "j*djn"

    Public Function Compile() As String
        Return "" & ID.ToString & key_mid & Block_Roadside & key_mid & Block_Locksmith & key_mid & Block_CDU & key_mid & Block_Tire_Air & key_mid & Block_Jump & key_mid & Block_Gas & key_mid & Block_Battery & key_mid & key_end
    End Function

    ''' <summary>
    ''' Uses mod_General.Cut to take the block ending at key_end from sBlock, then one
    ''' key_mid-delimited piece per field, in the order Compile wrote them.
    ''' </summary>
    Public Sub DeCompile(ByRef sBlock As String)
        Dim newBlock As String = mod_General.Cut(sBlock, key_end)

        ID = mod_General.sGuid(mod_General.Cut(newBlock, key_mid))
        Block_Roadside = mod_General.Cut(newBlock, key_mid)
        Block_Locksmith = mod_General.Cut(newBlock, key_mid)
        Block_CDU = mod_General.sBool(mod_General.Cut(newBlock, key_mid))
        Block_Tire_Air = mod_General.sBool(mod_General.Cut(newBlock, key_mid))
        Block_Jump = mod_General.sBool(mod_General.Cut(newBlock, key_mid))
        Block_Gas = mod_General.sBool(mod_General.Cut(newBlock, key_mid))
        Block_Battery = mod_General.sBool(mod_General.Cut(newBlock, key_mid))
    End Sub

    ''' <summary>
    ''' True only when both roadside and locksmith are blocked; the other five flags play no part.
    ''' </summary>
    Public ReadOnly Property Block_All As Boolean
        Get
            If Block_Locksmith And Block_Roadside Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    ''' <summary>
    ''' Only the first match in this order is named. Roadside plus locksmith gives "No All",
    ''' locksmith plus gas gives "No LS", and no flags at all gives an empty string.
    ''' </summary>
    Friend Function get_Rule() As String
        If Block_Roadside And Block_Locksmith Then
            Return "No All"
        ElseIf Block_Locksmith Then
            Return "No LS"
        ElseIf Block_Roadside Then
            Return "No RS"
        ElseIf Block_CDU Then
            Return "No CDU"
        ElseIf Block_Tire_Air Then
            Return "No Tire/Air"
        ElseIf Block_Jump Then
            Return "No Jump"
        ElseIf Block_Gas Then
            Return "No Gas"
        ElseIf Block_Battery Then
            Return "No Battery"
        Else
            Return ""
        End If
    End Function

End Class
End Namespace
