Imports Janus.Windows.GridEX

Module mod_Inventory

#Region "Variables"

    ''' <summary>
    ''' Module-level, so every caller shares it. It stays Nothing until code dimensions it.
    ''' </summary>
    Public Devices() As strucDevices

#End Region

#Region "Structures"

    Public Structure strucDevices
        Public Device_Active As Boolean
        Public CellNumber As String
        Public DC As String
        Public Email As String
        Public Model As String
        Public IMEI As String
        Public Monthly As String
        Public Notes As String
        Public Password As String
        Public Pin As String
        Public SimCard As String
        Public Username As String
        Public DFunction As String
        Public Provider As String
        Public Status As String
        Public Entered As Date
        Public Loc_ID As Single
        Public ID As Long

#Region "Class Methods"

        ''' <summary>
        ''' Reads the fields in the order Compile writes them. Each value comes from CutIt on the
        ''' same ByRef string, so the caller's string may be changed by these reads.
        ''' </summary>
        Public Sub DeCompile(ByRef s As String)
            Device_Active = CutIt(s, "<")
            CellNumber = CutIt(s, "<")
            DC = CutIt(s, "<")
            Email = CutIt(s, "<")
            Model = CutIt(s, "<")
            IMEI = CutIt(s, "<")
            Monthly = CutIt(s, "<")
            Notes = CutIt(s, "<")
            Password = CutIt(s, "<")
            Pin = CutIt(s, "<")
            SimCard = CutIt(s, "<")
            Username = CutIt(s, "<")
            DFunction = CutIt(s, "<")
            Provider = CutIt(s, "<")
            Status = CutIt(s, "<")
            Entered = fDate(CutIt(s, "<"))
            ' Val reads only a leading number, so "12abc" gives 12 and text with no leading digits
            ' gives 0.
            ID = Val(CutIt(s, "<"))
            Loc_ID = Val(CutIt(s, "<"))
        End Sub

        ''' <summary>
        ''' A "&lt;" inside any text field, for example Notes or Password, is dropped (as the device
        ''' screen's Clean_TempKey drops it), so it cannot shift the fields after it on read-back.
        ''' </summary>
        Public Function Compile() As String
            Dim s As String

            s = ""
            s = s & Device_Active & "<"
            s = s & Replace(CellNumber, "<", "") & "<"
            s = s & Replace(DC, "<", "") & "<"
            s = s & Replace(Email, "<", "") & "<"
            s = s & Replace(Model, "<", "") & "<"
            s = s & Replace(IMEI, "<", "") & "<"
            s = s & Replace(Monthly, "<", "") & "<"
            s = s & Replace(Notes, "<", "") & "<"
            s = s & Replace(Password, "<", "") & "<"
            s = s & Replace(Pin, "<", "") & "<"
            s = s & Replace(SimCard, "<", "") & "<"
            s = s & Replace(Username, "<", "") & "<"
            s = s & Replace(DFunction, "<", "") & "<"
            s = s & Replace(Provider, "<", "") & "<"
            s = s & Replace(Status, "<", "") & "<"
            ' The date and the two numbers are appended without stripping "<", because their text
            ' comes from conversion rather than from free-typed input.
            s = s & Entered & "<"
            s = s & ID & "<"
            s = s & Loc_ID & "<"

           Return s 
        End Function

#End Region

    End Structure

#End Region

End Module
