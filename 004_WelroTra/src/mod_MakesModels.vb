Module mod_MakesModels
    Public Structure strucOOT
        Public Make, Model As Integer
        Public Year_Start, Year_End As Integer
        Public Can_Not_Open As Boolean
        Public Opening As String
        Sub Decompile(ByRef s As String)
            Make = CutIt(s, "`")
            Model = CutIt(s, "`")
            Year_Start = Val(CutIt(s, "`"))
            Year_End = Val(CutIt(s, "`"))
            ' Compile writes this flag as Boolean text, which the assignment converts back.
            Can_Not_Open = CutIt(s, "`")
            Opening = CutIt(s, "`")
        End Sub
        Function Compile() As String
            Return "" & Make & "`" & Model & "`" & Year_Start & "`" & Year_End & "`" & Can_Not_Open & "`" & Opening & "`"
        End Function
    End Structure
    Public oTOT(0) As strucOOT
    Function CarModel_Compile(ByRef tModel As strucModel) As String
        Return "" & tModel.Name & "<" & tModel.Make & "<"
    End Function
    Function CarModel_Decompile(ByRef sModel As String) As strucModel
        CarModel_Decompile = Nothing
        ' The limit of 3 pieces leaves the rest of the text in dat(2), which is written back so
        ' the next call reads the next record.
        Dim dat() As String = sModel.Split(New Char() {"<"c}, 3)
        sModel = dat(2)
        Dim p As Integer = 0
        CarModel_Decompile.Name = dat(p) : p = p + 1
        CarModel_Decompile.Make = Val(dat(p)) : p = p + 1
    End Function
End Module
