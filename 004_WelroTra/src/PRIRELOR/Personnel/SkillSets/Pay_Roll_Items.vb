Namespace PRIRELOR.Personnel.SkillSets
Public Class Groups__Detail

    Public AutoNum As Long
    Public Ma_Id As Long
    Public Title As String
    Public Skill_Sets As String
    Public per_ID As String

    Public GMT_Stamp As Date

    Const key_mid = "j!SW"
    Const key_end = "v4@-_"

    Public Function Compile() As String
        Dim sBlock As String = ""

        sBlock &= Me.AutoNum & key_mid
        sBlock &= Me.Ma_Id & key_mid
        sBlock &= Me.Title & key_mid
        sBlock &= Me.Skill_Sets & key_mid
        sBlock &= Date_TS.get_SDT(Me.GMT_Stamp) & key_mid

        sBlock &= key_end

        Return sBlock
    End Function

    Public Sub DeCompile(ByRef sBlock As String)
        Dim sSubBlock As String = Cut(sBlock, key_end)


        ' Cut gives text, which is converted implicitly to Long here, so a non-numeric field
        ' raises a cast error at this point.
        Me.AutoNum = Cut(sSubBlock, key_mid)
        Me.Ma_Id = Cut(sSubBlock, key_mid)
        Me.Title = Cut(sSubBlock, key_mid)
        Me.Skill_Sets = Cut(sSubBlock, key_mid)
        Me.GMT_Stamp = Date_TS.set_SDT(Cut(sSubBlock, key_mid))

    End Sub
End Class

Public Class Assignments__Detail

    Public per_ID As String
    Public Groups As String
    Public Skill_Sets As String

    Const key_mid = "lI;T"
    Const key_end = "ULVik"

    Public Function Compile() As String
        Dim sBlock As String = ""

        sBlock &= Me.per_ID & key_mid
        sBlock &= Me.Groups & key_mid
        sBlock &= Me.Skill_Sets & key_mid

        sBlock &= key_end

        Return sBlock
    End Function

    Public Sub DeCompile(ByRef sBlock As String)
        Dim sSubBlock As String = Cut(sBlock, key_end)


        Me.per_ID = Cut(sSubBlock, key_mid)
        Me.Groups = Cut(sSubBlock, key_mid)
        Me.Skill_Sets = Cut(sSubBlock, key_mid)

    End Sub
End Class
End Namespace
