' Keeps two in-memory catalogues of vehicle makes and models, each with its own timestamp and its
' own three data files. One catalogue is Makes/Models, filled by MM__Update or MM__Load; the other
' is LSMakes/LSModels, filled by LS__Update. The update methods take one delimited text payload
' per call and append to the lists. Only the call flagged All_Done sets the stamp, sorts both
' lists by name and writes the files. After the Makes/Models set is loaded or completed,
' Rebuild_Old_Makes_and_Models copies it into the CarMake and CarModel arrays, which are indexed
' by ID.
Namespace IDSS
    Partial Public Class MM_Manager
        ''' <summary>
        ''' Rebuilt by Rebuild_Old_Makes_and_Models so that slot n holds the make name or model
        ''' whose MyID is n; unused slots hold "" or a blank VModel rather than Nothing.
        ''' </summary>
        Public CarMake(0) As String
        Public CarModel(0) As VModel

        Public Makes As New List(Of VMake)
        Public Models As New List(Of VModel)

        ''' <summary>
        ''' Filled only by LS__Update and saved to the c1–c3 files; nothing shown copies these into
        ''' CarMake or CarModel.
        ''' </summary>
        Public LSMakes As New List(Of VMake)
        Public LSModels As New List(Of VModel)

        Public Make_Stamp, Model_Stamp As Date
        ''' <summary>
        ''' Both stamps start five years before now and stay there until a saved or received stamp
        ''' replaces them.
        ''' </summary>
        Public LS_Stamp As Date = Now.AddYears(-5)
        Public MM_Stamp As Date = Now.AddYears(-5)
        ''' <summary>
        ''' Each flag is cleared by the first call to its update method, so only that first call
        ''' empties the lists; later calls in the same object append.
        ''' </summary>
        Dim LS__First_Update As Boolean = True
        Dim MM__First_Update As Boolean = True

        ''' <summary>
        ''' Runs Load__Thread directly on the caller's thread; MM__Load finishes before LS__Load
        ''' starts.
        ''' </summary>
        Sub Load()
            Load__Thread()
        End Sub

        Private Sub Load__Thread()
            'Get the make similarity information

            MM__Load()


            'Load the latest stored DB as save
            LS__Load()
        End Sub

        ''' <summary>
        ''' Each record ends with its own terminator from Compile, so records are simply
        ''' concatenated; c1.dat holds only the stamp text.
        ''' </summary>
        Private Sub LS__Save()
            Dim sBatch As String = ""

            For Each m In LSMakes
                sBatch &= m.Compile
            Next

            IO.File.WriteAllText(Storage_Path__Data & "c3.dat", sBatch)

            sBatch = ""
            For Each v In LSModels
                sBatch &= v.Compile
            Next

            IO.File.WriteAllText(Storage_Path__Data & "c2.dat", sBatch)

            sBatch = ""
            IO.File.WriteAllText(Storage_Path__Data & "c1.dat", Me.LS_Stamp.ToString())
        End Sub

        ''' <summary>
        ''' Payload layout: when All_Done, a stamp before the first "&lt;"; then a count before the
        ''' next "&lt;"; then makes separated by "#", each as ID*Name* followed by models separated
        ''' by "$*", each as Name*ID*year*year… Unlike MM__Update, no make or model is skipped by
        ''' name.
        ''' </summary>
        Public Sub LS__Update(ByRef Data As String, Optional ByVal All_Done As Boolean = False)
            If LS__First_Update = True Then
                LSMakes.Clear()
                LSModels.Clear()
                LS__First_Update = False
            End If

            ' The stamp is taken off the front first, so the count parse below sees the same
            ' layout on the final chunk as on earlier ones.
            If All_Done Then
                LS_Stamp = sDate(CutIt(Data, "<"))
            End If

            Dim i1, i2, i3 As Integer
            Dim m As VMake
            Dim v As VModel
            Dim sMake As String

            i1 = sInt(CutIt(Data, "<"))  'number of clumps


            ' These nested loops end only because each Cut call removes what it returns from the
            ' front of the string it is given.
            While Data <> ""
                sMake = Cut(Data, "#")
                m = New VMake
                m.MyID = sInt(Cut(sMake, "*"))
                m.Name = Cut(sMake, "*")
                LSMakes.Add(m)

                While sMake <> ""
                    Dim s2 As String = Cut(sMake, "$*")

                    v = New VModel
                    v.Name = Cut(s2, "*")
                    v.MyID = sInt(Cut(s2, "*"))
                    v.VMake_ID = m.MyID
                    v.Make = m

                    While s2 <> ""
                        Dim sYear As String = Cut(s2, "*")

                        ' A "from-to" token is expanded, so "2001-2003" adds 2001, 2002 and 2003;
                        ' a plain token adds one year.
                        If sYear.Contains("-") Then
                            i2 = sInt(Cut(sYear, "-"))
                            i3 = sInt(sYear)

                            For i = i2 To i3
                                v.Years.Add(i)
                            Next
                        Else
                            v.Years.Add(sInt(sYear))
                        End If
                    End While

                    LSModels.Add(v)
                End While
            End While

            ' Sorting and saving wait for the final chunk, so the files never hold a partial list.
            If All_Done Then
                LSModels.Sort(Function(x As VModel, y As VModel) x.Name.CompareTo(y.Name))
                LSMakes.Sort(Function(x As VMake, y As VMake) x.Name.CompareTo(y.Name))
                LS__Save()
            End If
        End Sub

        Private Sub MM__Save()
            Dim sBatch As String = ""

            For Each m In Makes
                sBatch &= m.Compile
            Next

            IO.File.WriteAllText(Storage_Path__Data & "mm3.dat", sBatch)

            sBatch = ""
            For Each v In Models
                sBatch &= v.Compile
            Next

            IO.File.WriteAllText(Storage_Path__Data & "mm2.dat", sBatch)

            sBatch = ""
            IO.File.WriteAllText(Storage_Path__Data & "mm1.dat", Me.MM_Stamp.ToString())
        End Sub

        Private Sub MM__Load()
            Try
                ' All three files must exist or nothing is loaded and the stamp keeps its default.
                If Not IO.File.Exists(Storage_Path__Data & "mm1.dat") Then Exit Sub
                If Not IO.File.Exists(Storage_Path__Data & "mm2.dat") Then Exit Sub
                If Not IO.File.Exists(Storage_Path__Data & "mm3.dat") Then Exit Sub

                Dim sBatch As String = IO.File.ReadAllText(Storage_Path__Data & "mm3.dat")

                If sBatch = "" Then Exit Sub

                While sBatch <> ""
                    Dim m As New VMake
                    m.Decompile(sBatch)
                    Makes.Add(m)
                End While

                sBatch = IO.File.ReadAllText(Storage_Path__Data & "mm2.dat")

                ' Makes are read first so that each model can be linked to the VMake with its
                ' VMake_ID, because Compile stores only the ID; a model with no matching make
                ' keeps Make as Nothing.
                While sBatch <> ""
                    Dim m As New VModel
                    m.Decompile(sBatch)

                    For Each v As VMake In Makes
                        If m.VMake_ID = v.MyID Then
                            m.Make = v
                            Exit For
                        End If
                    Next

                    Models.Add(m)
                End While

                MM_Stamp = sDate(IO.File.ReadAllText(Storage_Path__Data & "mm1.dat"))

                ' Any exception aborts the load silently, leaving whatever was already added to
                ' Makes and Models.
                Rebuild_Old_Makes_and_Models()

            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' The arrays grow to the largest ID seen: makes with IDs 0 and 3 give CarMake a length of
        ''' 4, and slots 1 and 2 become "".
        ''' </summary>
        Private Sub Rebuild_Old_Makes_and_Models()
            Dim i As Integer

            ' The arrays are reset to one slot each, so IDs removed since the last rebuild do not
            ' linger.
            CarMake = New String(0) {}
            CarModel = New VModel(0) {}

            'do the makes
            For Each v As VMake In Makes
                i = v.MyID
                If i > CarMake.GetUpperBound(0) Then ReDim Preserve CarMake(i)

                CarMake(i) = v.Name
            Next


            'Convert the carmodels to the older system
            For Each Model In Models
                i = Model.MyID
                If i > CarModel.GetUpperBound(0) Then ReDim Preserve CarModel(i)

                CarModel(i) = Model
            Next

            For i = 0 To CarMake.GetUpperBound(0)
                If IsNothing(CarMake(i)) Then CarMake(i) = ""
            Next

            For i = 0 To CarModel.GetUpperBound(0)
                If IsNothing(CarModel(i)) Then CarModel(i) = New VModel
            Next
        End Sub

        Public Sub MM__Update(ByRef Data As String, Optional ByVal All_Done As Boolean = False)
            If MM__First_Update = True Then
                Makes.Clear()
                Models.Clear()
                MM__First_Update = False
            End If

            If All_Done Then
                MM_Stamp = sDate(CutIt(Data, "<"))
            End If

            Dim i1, i2, i3 As Integer
            Dim m As VMake
            Dim v As VModel
            Dim sMake As String

            i1 = sInt(CutIt(Data, "<"))  'number of clumps

            While Data <> ""
                sMake = Cut(Data, "#")
                m = New VMake
                m.MyID = sInt(Cut(sMake, "*"))
                m.Name = Cut(sMake, "*")

                ' An "EMPTY" make is dropped together with all its models, because the loop moves
                ' straight on to the next "#" clump.
                If m.Name = "EMPTY" Then Continue While

                Makes.Add(m)

                While sMake <> ""
                    Dim s2 As String = Cut(sMake, "$*")

                    v = New VModel
                    v.Name = Cut(s2, "*")
                    v.MyID = sInt(Cut(s2, "*"))
                    v.VMake_ID = m.MyID
                    v.Make = m

                    ' A model with a blank name is skipped before its years are parsed and is
                    ' never added.
                    If v.Name = "" Then Continue While

                    While s2 <> ""
                        Dim sYear As String = Cut(s2, "*")

                        If sYear.Contains("-") Then
                            i2 = sInt(Cut(sYear, "-"))
                            i3 = sInt(sYear)

                            For i = i2 To i3
                                v.Years.Add(i)
                            Next
                        Else
                            v.Years.Add(sInt(sYear))
                        End If
                    End While

                    Models.Add(v)
                End While
            End While

            If All_Done Then
                Models.Sort(Function(x As VModel, y As VModel) x.Name.CompareTo(y.Name))
                Makes.Sort(Function(x As VMake, y As VMake) x.Name.CompareTo(y.Name))
                MM__Save()

                ' The index arrays are rebuilt only after sorting and saving, so a mid-stream
                ' chunk never changes CarMake or CarModel.
                Rebuild_Old_Makes_and_Models()
            End If
        End Sub
    End Class

    Public Class VMake
        Public Name As String
        Public MyID As Integer

        Sub New()

        End Sub

        Function Compile() As String
            Dim sFinal As String = ""

            sFinal &= Name & "qou`"
            sFinal &= CStr(MyID)
            sFinal &= ".*:k"

            Return sFinal
        End Function

        ''' <summary>
        ''' Removes one record from the front of sBatch, which is why the load loops can run until
        ''' sBatch is empty.
        ''' </summary>
        Sub Decompile(ByRef sBatch As String)
            Dim s As String = Cut(sBatch, ".*:k")
            Name = Cut(s, "qou`")
            MyID = sInt(Cut(s, "qou`"))
        End Sub
    End Class

    Public Class VModel
        Public Name As String
        Public MyID As Integer
        Public VMake_ID As Integer
        ''' <summary>
        ''' Not written by Compile; MM__Load restores it by matching VMake_ID.
        ''' </summary>
        Public Make As VMake
        Public Years As New List(Of Integer)
        Public Ref_Model As Integer

        Sub New()
        End Sub

        Public ReadOnly Property Make_ID As Integer
            Get
                Return VMake_ID
            End Get
        End Property

        ''' <summary>
        ''' Fields are Name, MyID, VMake_ID, a "*"-terminated year list and Ref_Model, each
        ''' separated by the same delimiter, with a distinct terminator after the record.
        ''' </summary>
        Function Compile() As String
            Dim sFinal As String = ""

            sFinal &= Name & "d}rY"
            sFinal &= CStr(MyID) & "d}rY"
            sFinal &= CStr(VMake_ID) & "d}rY"

            For Each i As Integer In Years
                sFinal &= CStr(i) & "*"
            Next

            sFinal &= "d}rY"
            sFinal &= CStr(Ref_Model)
            sFinal &= "H);U"

            Return sFinal
        End Function

        Sub Decompile(ByRef sBatch As String)
            Dim s As String = Cut(sBatch, "H);U")

            Name = Cut(s, "d}rY")
            MyID = sInt(Cut(s, "d}rY"))
            VMake_ID = sInt(Cut(s, "d}rY"))

            Dim y As String = Cut(s, "d}rY")
            Dim i As Integer

            ' Years is cleared first so that decoding into a reused object does not merge year
            ' lists.
            Years.Clear()

            While y <> ""
                i = sInt(Cut(y, "*"))
                Years.Add(i)
            End While

            Ref_Model = sInt(Cut(s, "d}rY"))
        End Sub

        ''' <summary>
        ''' Splits on "&lt;" into at most three parts: Name, then VMake_ID, with the rest written
        ''' back to sModel. s1(2) is read, so the input must contain at least two "&lt;".
        ''' </summary>
        Sub Decompile__old(ByRef sModel As String)
            Dim s1() As String = sModel.Split("<", 3, StringSplitOptions.None)
            sModel = s1(2)

            Dim i As Integer = 0

            Name = s1(i) : i += 1
            VMake_ID = sInt(s1(i)) : i += 1
        End Sub
    End Class
End Namespace
