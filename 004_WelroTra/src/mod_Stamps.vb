''' <summary>
''' Holds a last-update timestamp for each data set plus a name. These are loaded from and saved to
''' Stamps.dat in the install data folder as length-prefixed strings in a fixed order. The
''' NeedUpdate flags live only in memory.
''' </summary>
Module mod_Stamps
    Structure strucStamps
        Dim Personnel As Date
        Dim Personnel_NeedUpdate As Boolean
        Dim MakesModels As Date
        Dim MakesModels_NeedUpdate As Boolean
        Dim Location As Date
        Dim Location_NeedUpdate As Boolean
        Dim Area As Date
        Dim Area_NeedUpdate As Boolean
        Dim My_Name As String
    End Structure
    Public Stamps As strucStamps
    Sub Stamps_Load(Optional sPath As String = "")
        Try
            ' Any failure, such as a missing file or a date that won't parse, is swallowed. Fields
            ' read before the failure keep their new values and the rest stay unchanged.
            Using Fram As New IO.FileStream(IDSS.Paths.Install__Data & "Stamps.dat", IO.FileMode.Open), BinR As New IO.BinaryReader(Fram)
            Stamps.Personnel = CDate(BinR.ReadString)
            Stamps.MakesModels = CDate(BinR.ReadString)
            Stamps.Location = CDate(BinR.ReadString)
            Stamps.Area = CDate(BinR.ReadString)
            Stamps.My_Name = BinR.ReadString
            BinR.Close()
            End Using
        Catch
        End Try
    End Sub
    Sub Stamps_Save(Optional sPath As String = "")
        ' FileMode.Create replaces any existing file. Dates are written in the current culture's
        ' string form, which Stamps_Load parses back with CDate.
        Dim Fram As New IO.FileStream(IDSS.Paths.Install__Data & "Stamps.dat", IO.FileMode.Create), BinW As New IO.BinaryWriter(Fram)
        BinW.Write(CStr(Stamps.Personnel))
        BinW.Write(CStr(Stamps.MakesModels))
        BinW.Write(CStr(Stamps.Location))
        BinW.Write(CStr(Stamps.Area))
        BinW.Write(Stamps.My_Name)
        BinW.Close()
    End Sub
End Module
