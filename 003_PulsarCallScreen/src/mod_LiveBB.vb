Public Module mod_LiveBB

    Public Structure strucLiveBB
        Public LiveText As String()
        Public DateFrom As Date()
        Public DateTO As Date()
        Public ETA As String
        Public ETA_Expire As Date
        Public Loc As String
        Public LS_Board As String
        ''' <summary>
        ''' Index 0 is unused: slots 1 to 4 hold the dated messages and LiveText(5) the standing
        ''' note.
        ''' </summary>
        Public Sub Setup()
            ReDim LiveText(5), DateFrom(4), DateTO(4)
        End Sub
    End Structure
    Public Live_BB As strucLiveBB()

    ''' <summary>
    ''' Each field is followed by "&lt;", including the last, so the string ends with a delimiter.
    ''' The arrays must already be sized by Setup, and no text field may contain "&lt;", or every
    ''' later field shifts on decoding.
    ''' </summary>
    Public Function Live_BB_Compile(ByRef tBB As strucLiveBB) As String
        Dim S As String = ""
        ' Dates use implicit conversion here and CDate on reading, so both sides need the same
        ' culture.
        S &= tBB.DateFrom(1) & "<"
        S &= tBB.DateTO(1) & "<"
        S &= tBB.LiveText(1) & "<"
        S &= tBB.DateFrom(2) & "<"
        S &= tBB.DateTO(2) & "<"
        S &= tBB.LiveText(2) & "<"
        S &= tBB.DateFrom(3) & "<"
        S &= tBB.DateTO(3) & "<"
        S &= tBB.LiveText(3) & "<"
        S &= tBB.DateFrom(4) & "<"
        S &= tBB.DateTO(4) & "<"
        S &= tBB.LiveText(4) & "<"
        S &= tBB.LiveText(5) & "<"
        S &= tBB.ETA & "<"
        S &= tBB.ETA_Expire & "<"
        S &= tBB.Loc & "<"
        S &= tBB.LS_Board & "<"
        Return S
    End Function
    ''' <summary>
    ''' Setup runs first so that indices 1 to 5 exist before the fields, consumed through CutIt, are
    ''' assigned in compile order.
    ''' </summary>
    Public Function Live_BB_DeCompile(ByRef sBB As String) As strucLiveBB
        Dim Tstuf As New strucLiveBB
        Tstuf.Setup()
        ' CDate throws if a date field is empty or unparseable.
        Tstuf.DateFrom(1) = CDate(CutIt(sBB, "<"))
        Tstuf.DateTO(1) = CDate(CutIt(sBB, "<"))
        Tstuf.LiveText(1) = CutIt(sBB, "<")
        Tstuf.DateFrom(2) = CDate(CutIt(sBB, "<"))
        Tstuf.DateTO(2) = CDate(CutIt(sBB, "<"))
        Tstuf.LiveText(2) = CutIt(sBB, "<")
        Tstuf.DateFrom(3) = CDate(CutIt(sBB, "<"))
        Tstuf.DateTO(3) = CDate(CutIt(sBB, "<"))
        Tstuf.LiveText(3) = CutIt(sBB, "<")
        Tstuf.DateFrom(4) = CDate(CutIt(sBB, "<"))
        Tstuf.DateTO(4) = CDate(CutIt(sBB, "<"))
        Tstuf.LiveText(4) = CutIt(sBB, "<")
        ' The standing note sits after the fourth triple and has no dates of its own.
        Tstuf.LiveText(5) = CutIt(sBB, "<")
        Tstuf.ETA = CutIt(sBB, "<")
        ' ETA_Expire is the only date outside the triples and is converted the same way.
        Tstuf.ETA_Expire = CDate(CutIt(sBB, "<"))
        Tstuf.Loc = CutIt(sBB, "<")
        Tstuf.LS_Board = CutIt(sBB, "<")
        Return Tstuf
    End Function
End Module
