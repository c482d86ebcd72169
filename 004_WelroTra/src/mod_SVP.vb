Module mod_SVP
    '
    Public Structure strucSVP
        '
        Public SVP_Name As String
        Public Year_Start As Integer
        Public Year_End As Integer
        Public Amt As Double
        Public Make As String
        Public Model As String
        Public Loc_ID As Single
        Public Auto_ID As Long

        '
        Private Const key_mid As String = "ptt`"
        Public Const key_end As String = "fjndt"

        '
        Public Function SVP_Compile() As String
            Dim s As String = ""
            '
            s &= SVP_Name & "<"
            s &= Amt & "<"
            s &= Loc_ID & "<"
            s &= Make & "<"
            s &= Model & "<"
            s &= Auto_ID & "<"
            s &= Year_Start & "<"
            s &= Year_End & "<"
            '
            Return s
        End Function
        '
        Public Sub SVP_Decompile(ByRef sSVP As String)
            ' Needs at least eight "<" characters; with fewer, c(8) does not exist and the
            ' exception is not caught here.
            Dim c As String() = sSVP.Split(New Char() {"<"c}, 9)
            Dim i As Integer
            '
            '
            sSVP = c(8)
            i = 0
            SVP_Name = c(i) : i += 1
            Amt = Val(c(i)) : i += 1
            Loc_ID = c(i) : i += 1
            Make = c(i) : i += 1
            Model = c(i) : i += 1
            Auto_ID = c(i) : i += 1
            Year_Start = Val(c(i)) : i += 1
            Year_End = Val(c(i)) : i += 1

        End Sub
        '
        Public Sub DeCompile_V5(ByRef sBlock As String)
            ' The field order differs from SVP_Compile, and Auto_ID is not read, so it keeps its
            ' previous value.
            Dim s As String = Cut(sBlock, key_end)
            '
            SVP_Name = Cut(s, key_mid)
            Year_Start = sInt(Cut(s, key_mid))
            Year_End = sInt(Cut(s, key_mid))
            Amt = sDecimal(Cut(s, key_mid))
            Make = Cut(s, key_mid)
            Model = Cut(s, key_mid)
            Loc_ID = sLong(Cut(s, key_mid))
        End Sub

    End Structure
    '
    Public SVP_OLD() As strucSVP
    '

End Module
