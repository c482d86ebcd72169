Public Module mod_LiveBB

   Structure strucLiveBB
      Dim LiveText() As String
      Dim DateFrom() As Date
      Dim DateTO() As Date

      Dim ETA As String
      Dim ETA_Expire As Date

      Dim Loc As String
      Dim LS_Board As String

      ''' <summary>
      ''' Must run before the arrays are used, since they start as Nothing; it sizes them and gives
      ''' every date a 1 January 1980 placeholder.
      ''' </summary>
      Sub Setup()
         ReDim LiveText(5)
         ReDim DateFrom(4)
         ReDim DateTO(4)

         For f As Integer = 0 To 4
            DateFrom(f) = New Date(1980, 1, 1)
            DateTO(f) = New Date(1980, 1, 1)
         Next

         ETA_Expire = New Date(1980, 1, 1)
      End Sub
   End Structure

   Public Live_BB() As strucLiveBB

   Public Function Live_BB_Compile(ByRef tBB As strucLiveBB) As String
      Dim Text As String = ""


      ' Only index 1 onward is written, so a record yields 4×3+5 = 17 fields.
      Text = Text & tBB.DateFrom(1) & "<" & tBB.DateTO(1) & "<" & tBB.LiveText(1) & "<" 'School
      Text = Text & tBB.DateFrom(2) & "<" & tBB.DateTO(2) & "<" & tBB.LiveText(2) & "<"
      Text = Text & tBB.DateFrom(3) & "<" & tBB.DateTO(3) & "<" & tBB.LiveText(3) & "<" 'Company
      Text = Text & tBB.DateFrom(4) & "<" & tBB.DateTO(4) & "<" & tBB.LiveText(4) & "<"
      Text = Text & tBB.LiveText(5) & "<" 'General
      Text = Text & tBB.ETA & "<"
      Text = Text & tBB.ETA_Expire & "<"
      Text = Text & tBB.Loc & "<"
      Text = Text & tBB.LS_Board & "<"

      Live_BB_Compile = Text
   End Function

   Public Function Live_BB_DeCompile(ByRef sBB As String) As strucLiveBB
      Dim tBB As New strucLiveBB
      ' Setup runs first so the arrays exist, and slot 0 keeps its placeholder dates.
      tBB.Setup()

      ' Each CutIt call on sBB gives the next field, so this order must match Live_BB_Compile
      ' exactly.
      tBB.DateFrom(1) = fDate(CutIt(sBB, "<")) 'School
      tBB.DateTO(1) = fDate(CutIt(sBB, "<"))
      tBB.LiveText(1) = CutIt(sBB, "<")
      tBB.DateFrom(2) = fDate(CutIt(sBB, "<"))
      tBB.DateTO(2) = fDate(CutIt(sBB, "<"))
      tBB.LiveText(2) = CutIt(sBB, "<")

      tBB.DateFrom(3) = fDate(CutIt(sBB, "<")) 'Company
      tBB.DateTO(3) = fDate(CutIt(sBB, "<"))
      tBB.LiveText(3) = CutIt(sBB, "<")
      tBB.DateFrom(4) = fDate(CutIt(sBB, "<"))
      tBB.DateTO(4) = fDate(CutIt(sBB, "<"))
      tBB.LiveText(4) = CutIt(sBB, "<")

      tBB.LiveText(5) = CutIt(sBB, "<") 'General
      tBB.ETA = CutIt(sBB, "<")
      tBB.ETA_Expire = fDate(CutIt(sBB, "<"))
      tBB.Loc = CutIt(sBB, "<")
      tBB.LS_Board = CutIt(sBB, "<")

      Live_BB_DeCompile = tBB
   End Function
End Module
