''' <summary>
''' Turns a strucSTP into text by writing its five fields in a fixed order, each followed by "&lt;".
''' It rebuilds a strucSTP by reading the fields back in that same order.
''' </summary>
Module mod_STP

    Public STP() As strucSTP
    Structure strucSTP
        Dim Title As String
        Dim Start_Time As Date
        Dim End_Time As Date
        Dim Adj_Price As Double
        Dim Location As Single
    End Structure

    Public Function STP_Compile(ByRef tSTP As strucSTP) As String

        STP_Compile = ""
        STP_Compile &= tSTP.Title & "<"
        STP_Compile &= tSTP.Start_Time & "<"
        STP_Compile &= tSTP.End_Time & "<"
        STP_Compile &= tSTP.Adj_Price & "<"
        STP_Compile &= tSTP.Location & "<"
    End Function
    Public Function STP_Decompile(ByRef sSTP As String) As strucSTP

        STP_Decompile.Title = CutIt(sSTP, "<")
        STP_Decompile.Start_Time = CutIt(sSTP, "<")
        STP_Decompile.End_Time = CutIt(sSTP, "<")
        ' Each piece is converted implicitly to the field's type, so parsing depends on the
        ' current culture, just as the text written by STP_Compile does.
        STP_Decompile.Adj_Price = CutIt(sSTP, "<")
        STP_Decompile.Location = CutIt(sSTP, "<")
    End Function

End Module
