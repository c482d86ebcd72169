' Keeps the vehicle make and model catalog in shared lists and answers lookups on it. Load resets
' the lists and starts a background thread. That thread reads each catalog from its cache file in
' Paths.Data. When the file's stamp is over seven days old or nothing was read, it fetches the
' catalog from the server through WCF_Engine and saves the reply back to the file. It then
' rebuilds the ID-indexed arrays CarMake and CarModel and sets the two loaded flags. Lookups scan
' LSMakes and LSModels linearly, and the broad list functions widen one make or model into every
' related name using comma-delimited nicknames and the Ref_Model link between models.
Imports WelroTra.PRIRELOR.Loggingx

Imports WelroTra.PRIRELOR.Archive.Client

Namespace PRIRELOR.MM

Public Class Mgr
    ''' <summary>
    ''' Passed as the owner to PB_Setup, PB_Tick and Logger.Record so listeners can tell which
    ''' loader is reporting.
    ''' </summary>
    Public Const FILE_TAG As String = "Makes & Models"

    ''' <summary>
    ''' Make names indexed by make ID, rebuilt from Make_List after each load; IDs with no make hold
    ''' an empty string rather than Nothing.
    ''' </summary>
    Public Shared CarMake() As String
    ''' <summary>
    ''' Models indexed by model ID, filled alongside CarMake; unused slots hold a new empty
    ''' Model__Detail.
    ''' </summary>
    Public Shared CarModel() As Model__Detail
    ''' <summary>
    ''' Master lists that lookups scan; created in Load and then cleared and refilled in place by
    ''' the sync thread, so references taken earlier see the new contents.
    ''' </summary>
    Public Shared LSMakes As List(Of Make__Detail)
    Public Shared LSModels As List(Of Model__Detail)

    Public Shared Make_Stamp As DateTime
    Public Shared Model_Stamp As DateTime
    Public Shared LS_Stamp As DateTime
    Public Shared MM_Stamp As DateTime
    Private Shared LS__First_Update As Boolean

    ''' <summary>
    ''' Set True only at the very end of Sync__Thread, after both lists are loaded and rebuilt; Load
    ''' itself does not reset them.
    ''' </summary>
    Public Shared Makes__Loaded As Boolean = False
    Public Shared Models__Loaded As Boolean = False

    ''' <summary>
    ''' Returns the same list object as LSMakes, so code reading through either name sees identical
    ''' data.
    ''' </summary>
    Public Shared ReadOnly Property Make_List() As List(Of Make__Detail)
        Get
            Return LSMakes
        End Get
    End Property
    Public Shared ReadOnly Property Model_List() As List(Of Model__Detail)
        Get
            Return LSModels
        End Get
    End Property

    ''' <summary>
    ''' Trims and upper-cases the query but only upper-cases each stored Name, so the query "  abc "
    ''' matches a make named "Abc", while a stored name with surrounding spaces never matches.
    ''' Returns Nothing when no make matches; a Nothing sMake throws on ToUpper.
    ''' </summary>
    Public Shared Function get_Make(ByVal sMake As String) As Make__Detail
        sMake = sMake.ToUpper.Trim
        For Each C As Make__Detail In LSMakes
            If C.Name.ToUpper = sMake Then Return C
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Linear scan by ID; the first make with that ID wins, Nothing if none.
    ''' </summary>
    Public Shared Function get_Make(ByVal Make_ID As Integer) As Make__Detail
        For Each C As Make__Detail In LSMakes
            If C.MyID = Make_ID Then Return C
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Make_List returns LSMakes, so both branches scan the same list and the flag does not change
    ''' the result.
    ''' </summary>
    Public Shared Function get_Make(ByVal Make_ID As Integer, ByVal Is_Roadside As Boolean) As Make__Detail
        If Is_Roadside Then
            For Each C As Make__Detail In Make_List
                If C.MyID = Make_ID Then Return C
            Next
        Else
            For Each C As Make__Detail In LSMakes
                If C.MyID = Make_ID Then Return C
            Next
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Same normalization as the single-argument name lookup; here too both branches read the same
    ''' list.
    ''' </summary>
    Public Shared Function get_Make(ByVal sMake As String, ByVal Is_Roadside As Boolean) As Make__Detail
        sMake = sMake.ToUpper.Trim
        If Is_Roadside Then
            For Each C As Make__Detail In Make_List
                If C.Name.ToUpper = sMake Then Return C
            Next
        Else
            For Each C As Make__Detail In LSMakes
                If C.Name.ToUpper = sMake Then Return C
            Next
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Both branches search LSModels, since Model_List returns it; first match by ID, or Nothing.
    ''' </summary>
    Public Shared Function get_Model(ByVal Model_ID As Integer, ByVal Is_Roadside As Boolean) As Model__Detail
        If Is_Roadside Then
            For Each C As Model__Detail In Model_List
                If C.MyID = Model_ID Then Return C
            Next
        Else
            For Each C As Model__Detail In LSModels
                If C.MyID = Model_ID Then Return C
            Next
        End If
        Return Nothing
    End Function
    ''' <summary>The model with this ID (get_Model); the locksmith list unless Is_Roadside.</summary>
    Public Shared Function Model(ByVal Model_ID As Integer, Optional ByVal Is_Roadside As Boolean = False) As Model__Detail
        Return get_Model(Model_ID, Is_Roadside)
    End Function
    ''' <summary>
    ''' Matches within one make only; sModel is upper-cased but not trimmed, so surrounding spaces
    ''' in the query prevent a match.
    ''' </summary>
    Public Shared Function get_Model(ByVal Make_ID As Integer, ByVal sModel As String, ByVal Is_Roadside As Boolean) As Model__Detail
        sModel = sModel.ToUpper
        If Is_Roadside Then
            For Each C As Model__Detail In Model_List
                If C.Make_ID = Make_ID AndAlso C.Name.ToUpper = sModel Then Return C
            Next
        Else
            For Each C As Model__Detail In LSModels
                If C.Make_ID = Make_ID AndAlso C.Name.ToUpper = sModel Then Return C
            Next
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Same search as the three-argument overload, always over LSModels.
    ''' </summary>
    Public Shared Function get_Model(ByVal Make_ID As Integer, ByVal sModel As String) As Model__Detail
        sModel = sModel.ToUpper
        For Each C As Model__Detail In LSModels
            If C.Make_ID = Make_ID AndAlso C.Name.ToUpper = sModel Then Return C
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' True when a model of this make has this name, ignoring case, and a Ref_Model that is neither
    ''' blank nor 0; false when no such model exists.
    ''' </summary>
    Public Shared Function hasModelRef(ByVal make_ID As Integer, ByVal Model_name As String) As Boolean
        Return LSModels.Any(Function(m) m.Make_ID = make_ID AndAlso
                            String.Equals(Model_name, m.Name, StringComparison.OrdinalIgnoreCase) AndAlso
                            Not String.IsNullOrWhiteSpace(m.Ref_Model) AndAlso
                            m.Ref_Model <> 0)
    End Function

    ''' <summary>
    ''' Gathers a make's name and nicknames under an exact-name match, then merges in the first USA
    ''' make that lists Make_name among its nicknames.
    ''' </summary>
    Public Shared Function get_Broad_Make_List(ByVal Make_name As String) As MakeParse
        Dim Response As New MakeParse

        ' Nothing for an Integer is 0, so 0 means no make found yet; the nickname step relies on
        ' that.
        Response.Make_ID = Nothing
        Response.Make_Names = New List(Of String)

        Dim curMake As Make__Detail
        ' Exact case-insensitive name match; the first such make in list order wins.
        curMake = LSMakes.Where(Function(m) String.Equals(Make_name, m.Name, StringComparison.OrdinalIgnoreCase)).FirstOrDefault

        If curMake IsNot Nothing Then
            ' NickNames is a comma-separated string; RemoveEmptyEntries drops the blanks produced
            ' by leading, trailing or doubled commas.
            If Not String.IsNullOrWhiteSpace(curMake.NickNames) Then Response.Make_Names.AddRange(curMake.NickNames.Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries))
            If Not String.IsNullOrWhiteSpace(curMake.Name) Then Response.Make_Names.Add(curMake.Name)
            Response.Make_ID = curMake.MyID
        End If

        ' Looks for the name wrapped in commas, so NickNames must carry commas around every entry,
        ' ends included: ",AA,BB," contains ",BB," but "AA,BB" does not. Only makes whose
        ' Country_Code is USA, in any case, qualify; a make whose NickNames is Nothing throws
        ' here.
        curMake = LSMakes.Where(Function(m) m.NickNames.IndexOf("," & Make_name & ",", StringComparison.OrdinalIgnoreCase) >= 0 And String.Equals("USA", m.Country_Code, StringComparison.OrdinalIgnoreCase)).FirstOrDefault
        If curMake IsNot Nothing Then
            If Not String.IsNullOrWhiteSpace(curMake.NickNames) Then Response.Make_Names.AddRange(curMake.NickNames.Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries))
            If Not String.IsNullOrWhiteSpace(curMake.Name) Then Response.Make_Names.Add(curMake.Name)
            ' Keeps the exact match's ID when there was one: an exact match with ID 5 and a
            ' nickname owner with ID 9 give Make_ID 5, with both makes' names merged.
            If Response.Make_ID = 0 Then Response.Make_ID = curMake.MyID
        End If

        ' Removes duplicates ignoring case and keeps the first spelling seen, so a name also
        ' listed as its own nickname appears once.
        Response.Make_Names = Response.Make_Names.Distinct(New CaseInsensitiveComparer).ToList

        ' With no match at all, the caller still gets a usable list: Make_ID -1 and just the input
        ' name.
        If Response.Make_Names.Count = 0 Then
            Dim A_Name_Only As New MakeParse
            A_Name_Only.Make_ID = -1
            A_Name_Only.Make_Names = {Make_name}.ToList
            Return A_Name_Only
        Else
            Return Response
        End If
    End Function

    ''' <summary>
    ''' ID 0 stands for all makes and returns early. Any other ID must exist in LSMakes, since
    ''' RealMake.Name is read without a null check and a missing ID throws.
    ''' </summary>
    Public Shared Function get_Broad_Make_List(ByVal mID As Integer) As MakeParse
        Dim Response As New MakeParse

        If mID = 0 Then
            Response.Make_ID = 0
            Response.Make_Names = {"All Makes"}.ToList
            Return Response
        End If


        Response.Make_ID = Nothing
        Response.Make_Names = New List(Of String)

        Dim RealMake As Make__Detail = LSMakes.Where(Function(m) m.MyID = mID).FirstOrDefault
        Dim curMake As Make__Detail
        ' Looks the make up again by its name, so the first make sharing that name, ignoring case,
        ' supplies the ID; this can differ from mID when names repeat.
        curMake = LSMakes.Where(Function(m) String.Equals(RealMake.Name, m.Name, StringComparison.OrdinalIgnoreCase)).FirstOrDefault

        If curMake IsNot Nothing Then
            If Not String.IsNullOrWhiteSpace(curMake.NickNames) Then Response.Make_Names.AddRange(curMake.NickNames.Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries))
            If Not String.IsNullOrWhiteSpace(curMake.Name) Then Response.Make_Names.Add(curMake.Name)
            Response.Make_ID = curMake.MyID
        End If

        ' Same comma-wrapped nickname search as the name overload, using the looked-up make's
        ' name.
        curMake = LSMakes.Where(Function(m) m.NickNames.IndexOf("," & RealMake.Name & ",", StringComparison.OrdinalIgnoreCase) >= 0 And String.Equals("USA", m.Country_Code, StringComparison.OrdinalIgnoreCase)).FirstOrDefault
        If curMake IsNot Nothing Then
            If Not String.IsNullOrWhiteSpace(curMake.NickNames) Then Response.Make_Names.AddRange(curMake.NickNames.Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries))
            If Not String.IsNullOrWhiteSpace(curMake.Name) Then Response.Make_Names.Add(curMake.Name)
            If Response.Make_ID = 0 Then Response.Make_ID = curMake.MyID
        End If

        Response.Make_Names = Response.Make_Names.Distinct(New CaseInsensitiveComparer).ToList

        ' Reached when the first make sharing the name has a blank Name and no nicknames, and no
        ' USA make lists it; Make_ID is then -1.
        If Response.Make_Names.Count = 0 Then
            Dim A_Name_Only As New MakeParse
            A_Name_Only.Make_ID = -1
            A_Name_Only.Make_Names = {RealMake.Name}.ToList
            Return A_Name_Only
        Else
            Return Response
        End If
    End Function

    ''' <summary>
    ''' Result of the broad make lookups: the chosen ID (0 for all makes, -1 when nothing matched)
    ''' and every name to search under.
    ''' </summary>
    Public Class MakeParse
        Public Property Make_ID As Integer
        Public Property Make_Names As List(Of String)

    End Class

    ''' <summary>
    ''' Used by Distinct. Upper-casing with the invariant culture before hashing makes names that
    ''' differ only in case hash alike, consistent with the OrdinalIgnoreCase Equals; Nothing hashes
    ''' to 0.
    ''' </summary>
    Private Class CaseInsensitiveComparer
        Implements IEqualityComparer(Of String)
        Public Overloads Function Equals(x As String, y As String) As Boolean Implements IEqualityComparer(Of String).Equals
            Return String.Equals(x, y, StringComparison.OrdinalIgnoreCase)
        End Function

        Public Overloads Function GetHashCode(obj As String) As Integer Implements IEqualityComparer(Of String).GetHashCode
            Return If(obj IsNot Nothing, obj.ToUpperInvariant().GetHashCode(), 0)
        End Function

    End Class

    ''' <summary>
    ''' Result of the broad model lookups, where FinalList is the name set to search with. The
    ''' fallback results fill only FinalList and leave Ref_IDs and NickNames Nothing.
    ''' </summary>
    Public Class ModelParse
        Public Property exactMatch As Boolean
        Public Property ModelID As Integer
        Public Property Ref_IDs As List(Of Integer)
        Public Property NickNames As List(Of String)
        Public Property FinalList As List(Of String)

    End Class

    ''' <summary>
    ''' Widens a model name within one make in three passes: exact name matches plus models that
    ''' refer to them, models that carry the name as a nickname, then the models those refer to.
    ''' Example, make 1: A (ID 10, Ref_Model 0, NickNames ",A1,") and B (ID 11, Ref_Model 10,
    ''' NickNames ",B1,"). Query "B1" finds B by nickname, giving Ref_IDs [10], ModelID 10 and
    ''' FinalList [B]; the last pass adds A and A1, giving [B, A, A1].
    ''' </summary>
    Public Shared Function get_Broad_Model_List(ByVal Make_ID As Integer, ByVal sModel As String) As ModelParse
        Dim Response As New ModelParse

        Response.exactMatch = False
        Response.Ref_IDs = New List(Of Integer)
        Response.NickNames = New List(Of String)
        Response.FinalList = New List(Of String)

        Dim RealModels As List(Of Model__Detail)

        RealModels = LSModels.Where(Function(m) m.Make_ID = Make_ID AndAlso
                                        String.Equals(sModel, m.Name, StringComparison.OrdinalIgnoreCase)).ToList
        If RealModels.Any Then
            Response.exactMatch = True
            ' ModelID is the first exact match's ID, but the nickname pass below overwrites it if
            ' any nickname matches.
            Response.ModelID = RealModels.FirstOrDefault.MyID
            Response.FinalList.AddRange(RealModels.Select(Function(m) m.Name))
            Response.Ref_IDs.AddRange(RealModels.Select(Function(m) m.Ref_Model))
            ' Exact matches' nicknames go to NickNames only; they reach FinalList only through
            ' later passes.
            Response.NickNames.AddRange(RealModels.SelectMany(Function(m) m.NickNames.Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries)))

            Dim Initial_IDs As List(Of Integer)
            ' Exact matches with Ref_Model 0 act as root models; the others already point
            ' elsewhere and are followed in the last pass through Ref_IDs.
            Initial_IDs = (From m In RealModels
                           Where IsDBNull(m.Ref_Model) OrElse
                           m.Ref_Model = 0
                           Select m.MyID).ToList
            If Initial_IDs.Any Then
                For Each mID As Integer In Initial_IDs
                    ' Adds every model of this make whose Ref_Model is this root's ID, with its
                    ' nicknames; in the example, query "A" adds B and B1 to give [A, B, B1].
                    RealModels = LSModels.Where(Function(m) m.Make_ID = Make_ID AndAlso
                                                m.Ref_Model = mID).ToList
                    Response.FinalList.AddRange(RealModels.Select(Function(m) m.Name))
                    Response.FinalList.AddRange(RealModels.SelectMany(Function(m) m.NickNames.Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries)))
                Next
            End If
        End If

        RealModels = LSModels.Where(Function(m) m.Make_ID = Make_ID AndAlso
                                        m.NickNames.IndexOf("," & sModel & ",", StringComparison.OrdinalIgnoreCase) >= 0).ToList
        If RealModels.Any Then
            Response.Ref_IDs.AddRange(RealModels.Select(Function(m) m.Ref_Model))
            ' Sets ModelID to the referenced ID, which is 0 when the nickname owner is itself a
            ' root.
            Response.ModelID = RealModels.Select(Function(m) m.Ref_Model).FirstOrDefault
            Response.FinalList.AddRange(RealModels.Select(Function(m) m.Name))
        End If

        ' Follows each collected Ref_Model to the model with that ID; a 0 from a root adds nothing
        ' unless some model of the make has ID 0. Repeated IDs only add names that Distinct
        ' removes below.
        If Response.Ref_IDs.Count > 0 Then
            For Each x In Response.Ref_IDs
                RealModels = LSModels.Where(Function(m) m.Make_ID = Make_ID AndAlso m.MyID = x).ToList
                Response.FinalList.AddRange(RealModels.Select(Function(m) m.Name))
                Response.FinalList.AddRange(RealModels.SelectMany(Function(m) m.NickNames.Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries)))
            Next
        End If

        Response.FinalList = Response.FinalList.Distinct(New CaseInsensitiveComparer).ToList

        ' The fallback result has exactMatch False, ModelID 0 and a FinalList holding just the
        ' query.
        If Response.FinalList.Count = 0 Then
            Dim A_Name_Only As New ModelParse
            A_Name_Only.FinalList = {sModel}.ToList
            Return A_Name_Only
        Else
            Return Response
        End If
    End Function

    ''' <summary>
    ''' ID 0 returns "All Models" only. Otherwise the same three passes run on the name of the model
    ''' with this ID in this make, which must exist, since RealModel.Name is read without a null
    ''' check. Unlike the name overload, this one never assigns ModelID, so it stays 0.
    ''' </summary>
    Public Shared Function get_Broad_Model_List(ByVal Make_ID As Integer, ByVal sModel_ID As Integer) As ModelParse
        Dim Response As New ModelParse

        If sModel_ID = 0 Then
            Dim A_Name_Only As New ModelParse
            A_Name_Only.FinalList = {"All Models"}.ToList
            Return A_Name_Only
        Else

            Response.exactMatch = False
            Response.Ref_IDs = New List(Of Integer)
            Response.NickNames = New List(Of String)
            Response.FinalList = New List(Of String)

            Dim RealModel As Model__Detail = LSModels.Where(Function(m) m.Make_ID = Make_ID AndAlso
                                            m.MyID = sModel_ID).FirstOrDefault

            Dim RealModels As List(Of Model__Detail)

            ' Also picks up other models of the same make that share the name, not only the one
            ' with sModel_ID.
            RealModels = LSModels.Where(Function(m) m.Make_ID = Make_ID AndAlso
                                            String.Equals(RealModel.Name, m.Name, StringComparison.OrdinalIgnoreCase)).ToList
            If RealModels.Any Then
                Response.exactMatch = True
                Response.FinalList.AddRange(RealModels.Select(Function(m) m.Name))
                Response.Ref_IDs.AddRange(RealModels.Select(Function(m) m.Ref_Model))
                Response.NickNames.AddRange(RealModels.SelectMany(Function(m) m.NickNames.Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries)))

                Dim Initial_IDs As List(Of Integer)
                Initial_IDs = (From m In RealModels
                               Where IsDBNull(m.Ref_Model) OrElse
                               m.Ref_Model = 0
                               Select m.MyID).ToList
                If Initial_IDs.Any Then
                    For Each mID As Integer In Initial_IDs
                        RealModels = LSModels.Where(Function(m) m.Make_ID = Make_ID AndAlso
                                                    m.Ref_Model = mID).ToList
                        Response.FinalList.AddRange(RealModels.Select(Function(m) m.Name))
                        Response.FinalList.AddRange(RealModels.SelectMany(Function(m) m.NickNames.Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries)))
                    Next
                End If
            End If

            RealModels = LSModels.Where(Function(m) m.Make_ID = Make_ID AndAlso
                                            m.NickNames.IndexOf("," & RealModel.Name & ",", StringComparison.OrdinalIgnoreCase) >= 0).ToList
            If RealModels.Any Then
                Response.Ref_IDs.AddRange(RealModels.Select(Function(m) m.Ref_Model))
                Response.FinalList.AddRange(RealModels.Select(Function(m) m.Name))
            End If

            If Response.Ref_IDs.Count > 0 Then
                For Each x In Response.Ref_IDs
                    RealModels = LSModels.Where(Function(m) m.Make_ID = Make_ID AndAlso m.MyID = x).ToList
                    Response.FinalList.AddRange(RealModels.Select(Function(m) m.Name))
                    Response.FinalList.AddRange(RealModels.SelectMany(Function(m) m.NickNames.Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries)))
                Next
            End If

            Response.FinalList = Response.FinalList.Distinct(New CaseInsensitiveComparer).ToList

            If Response.FinalList.Count = 0 Then
                Dim A_Name_Only As New ModelParse
                A_Name_Only.FinalList = {RealModel.Name}.ToList
                Return A_Name_Only
            Else
                Return Response
            End If
        End If


    End Function

    ''' <summary>
    ''' Progress events for the sync thread: PB_Setup announces four steps and PB_Tick reports step
    ''' numbers 1 to 4. Handlers run on the sync thread, not on the caller's thread.
    ''' </summary>
    Public Shared Event PB_Tick(ByVal v As Integer, ByVal owner As String)
    Public Shared Event PB_Setup(ByVal v As Integer, ByVal owner As String)
    ''' <summary>
    ''' Returns at once, while loading runs on the "mmload" thread. Readers should wait for
    ''' Makes__Loaded and Models__Loaded before using the lists or arrays.
    ''' </summary>
    Public Shared Sub Load()
        ReDim CarMake(0)
        ReDim CarModel(0)

        LS_Stamp = Now.AddYears(-5)
        MM_Stamp = Now.AddYears(-5)
        ' Fresh empty lists replace any previous ones before the thread starts, so lookups made
        ' during loading see empty lists rather than Nothing.
        LSMakes = New List(Of Make__Detail)
        LSModels = New List(Of Model__Detail)
        LS__First_Update = True

        Dim MM__Thread As New Threading.Thread(AddressOf Sync__Thread)
        MM__Thread.Name = "mmload"
        MM__Thread.Start()
    End Sub

    ''' <summary>
    ''' Runs the makes step, then the models step, each in the same cache-then-server order, then
    ''' rebuilds the indexed arrays.
    ''' </summary>
    Private Shared Sub Sync__Thread()
        RaiseEvent PB_Setup(4, FILE_TAG)

        Dim folderPath As String
        Dim filePath As String
        Dim fileDT As DateTime
        Dim SRV_DT As String

        folderPath = Paths.Data
        filePath = folderPath & "dma.dat"
        fileDT = Now

        If Not IO.Directory.Exists(folderPath) Then IO.Directory.CreateDirectory(folderPath)

        SRV_DT = ""
        RaiseEvent PB_Tick(1, FILE_TAG)

        ' Makes cache file; the dma.dat path assigned above is replaced before use.
        filePath = folderPath & "dmals2.dat"

        If IO.File.Exists(filePath) Then
            fileDT = Sync__Load_Makes(filePath, LSMakes)
        Else
            fileDT = Now.AddYears(-1)
        End If

        ' An empty list after reading, for example from a rejected stamp, forces the fetch
        ' whatever the file's date.
        If LSMakes.Count = 0 Then fileDT = #1/1/1980#

        ' Refreshes when the stamp is more than seven days old. A stamp from ten days ago is
        ' earlier than Now minus seven days, so the server is called; a stamp from two days ago is
        ' not.
        If (Now.AddDays(-7) > fileDT) Then
            SRV_DT = WCF_Engine.Send_Data__Direct__PHASOUT(6020, "", "", 0, 0, 0, 0, WCF_Engine.Sections.Location_Settings)
            ' The cache is rewritten only if the reply parsed without an exception; otherwise
            ' LSMakes keeps what the file gave.
            If Sync__Process__Makes(SRV_DT, LSMakes) Then
                Sync__Makes__Save(SRV_DT, filePath)
            End If
        End If

        RaiseEvent PB_Tick(2, FILE_TAG)
        RaiseEvent PB_Tick(3, FILE_TAG)

        filePath = folderPath & "dmols2.dat"
        fileDT = Now

        If IO.File.Exists(filePath) Then
            fileDT = Sync__Load_Models(filePath, LSModels)
        Else
            fileDT = Now.AddYears(-1)
        End If

        If LSModels.Count = 0 Then fileDT = #1/1/1980#

        If (Now.AddDays(-7) > fileDT) Then
            ' Three requests that differ only in the fourth argument are concatenated and parsed
            ' as one model list.
            SRV_DT = WCF_Engine.Send_Data__Direct__PHASOUT(6030, "", "", 1, 0, 0, 0, WCF_Engine.Sections.Location_Settings)
            SRV_DT &= WCF_Engine.Send_Data__Direct__PHASOUT(6030, "", "", 2, 0, 0, 0, WCF_Engine.Sections.Location_Settings)
            SRV_DT &= WCF_Engine.Send_Data__Direct__PHASOUT(6030, "", "", 3, 0, 0, 0, WCF_Engine.Sections.Location_Settings)

            If Sync__Process__Models(SRV_DT, LSModels) Then
                Sync__Models__Save(SRV_DT, filePath)
            End If
        End If

        RaiseEvent PB_Tick(4, FILE_TAG)

        ' Runs after both lists are final, so CarMake, CarModel and the model-to-make links all
        ' reflect the same data.
        Rebuild_Old_Makes_and_Models()

        Makes__Loaded = True
        Models__Loaded = True
    End Sub

    Private Shared Function Sync__Process__Makes(ByVal data As String, ByRef MList As List(Of Make__Detail)) As Boolean
        Try
            Dim Parsed As New List(Of Make__Detail)
            Do While Not String.IsNullOrEmpty(data)
                Dim aMake As New Make__Detail
                aMake.Decompile(data)
                Parsed.Add(aMake)
            Loop
            MList.Clear()
            MList.AddRange(Parsed)
            Return True
        Catch ex As Exception
            Logger.Record(ex, "MMa Sync", FILE_TAG, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same all-or-nothing replacement as the makes parser, applied to models.
    ''' </summary>
    Private Shared Function Sync__Process__Models(ByVal data As String, ByRef MList As List(Of Model__Detail)) As Boolean
        Try
            Dim Parsed As New List(Of Model__Detail)
            Do While Not String.IsNullOrEmpty(data)
                Dim aModel As New Model__Detail
                aModel.Decompile(data)
                Parsed.Add(aModel)
            Loop
            MList.Clear()
            MList.AddRange(Parsed)
            Return True
        Catch ex As Exception
            Logger.Record(ex, "MMo Sync", FILE_TAG, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes the timestamp from Date_TS.get_SDT, a "*" and the raw server string, the layout the
    ''' load functions read back. A failure to delete the old file is ignored, but a failed write
    ''' throws on the sync thread.
    ''' </summary>
    Private Shared Sub Sync__Makes__Save(ByRef data As String, ByVal sFile As String)
        Try
            If IO.File.Exists(sFile) Then IO.File.Delete(sFile)
        Catch ex As Exception
        End Try
        mod_General.DoEvents()
        Threading.Thread.Sleep(2000)
        mod_General.DoEvents()
        IO.File.WriteAllText(sFile, Date_TS.get_SDT(Now) & "*" & data)
    End Sub

    Private Shared Sub Sync__Models__Save(ByRef data As String, ByVal sFile As String)
        Try
            If IO.File.Exists(sFile) Then IO.File.Delete(sFile)
        Catch ex As Exception
        End Try
        mod_General.DoEvents()
        Threading.Thread.Sleep(2000)
        mod_General.DoEvents()
        IO.File.WriteAllText(sFile, Date_TS.get_SDT(Now) & "*" & data)
    End Sub

    ''' <summary>
    ''' Returns the stamp from the file's first line. A stamp before 1950 returns Nothing, which for
    ''' DateTime is MinValue, so the caller treats the cache as stale with no makes loaded.
    ''' </summary>
    Private Shared Function Sync__Load_Makes(ByVal sFile As String, ByRef MList As List(Of Make__Detail)) As DateTime
        Dim sLine As String
        Dim sStamp As String
        Using SR As New IO.StreamReader(sFile)
            sLine = SR.ReadLine()
            ' mod_General.Cut splits the first line at the "*" that the save routines write after
            ' the stamp.
            sStamp = mod_General.Cut(sLine, "*")
            If Date_TS.set_SDT(sStamp).Year < 1950 Then Return Nothing

            ' Lines are appended to one buffer, and records are decoded whenever it holds the
            ' marker string, so a record split across lines is decoded once its remainder arrives.
            ' Records with an empty Name are skipped here.
            Do While Not SR.EndOfStream
                sLine &= SR.ReadLine()
                Do While sLine.Contains(".*:k")
                    Dim aMake As New Make__Detail
                    aMake.Decompile(sLine)
                    If Not String.IsNullOrEmpty(aMake.Name) Then MList.Add(aMake)
                Loop
            Loop

            ' Decodes what remains after the last line; these records are added even when their
            ' Name is empty.
            Do While sLine.Contains(".*:k")
                Dim aMake As New Make__Detail
                aMake.Decompile(sLine)
                MList.Add(aMake)
            Loop
            SR.Close()
        End Using
        Return Date_TS.set_SDT(sStamp)
    End Function

    ''' <summary>
    ''' Same file layout and stale-stamp rule as Sync__Load_Makes, with the models' marker string.
    ''' </summary>
    Private Shared Function Sync__Load_Models(ByVal sFile As String, ByRef MList As List(Of Model__Detail)) As DateTime
        Dim sLine As String
        Dim sStamp As String
        Using SR As New IO.StreamReader(sFile)
            sLine = SR.ReadLine()
            sStamp = mod_General.Cut(sLine, "*")
            If Date_TS.set_SDT(sStamp).Year < 1950 Then Return Nothing

            Do While Not SR.EndOfStream
                sLine &= SR.ReadLine()
                Do While sLine.Contains("H);U")
                    Dim aModel As New Model__Detail
                    aModel.Decompile(sLine)
                    ' Every record decoded inside the loop is added, even with an empty Name; the
                    ' final pass below skips empty names.
                    MList.Add(aModel)
                Loop
            Loop

            Do While sLine.Contains("H);U")
                Dim aModel As New Model__Detail
                aModel.Decompile(sLine)
                If Not String.IsNullOrEmpty(aModel.Name) Then MList.Add(aModel)
            Loop
            SR.Close()
        End Using
        Return Date_TS.set_SDT(sStamp)
    End Function

    ''' <summary>
    ''' Rebuilds the ID-indexed arrays and attaches each model's Make and Years. For example, makes
    ''' with IDs 3 and 7 give a CarMake array of length 8, with indices 0, 1, 2, 4, 5 and 6 set to
    ''' "".
    ''' </summary>
    Private Shared Sub Rebuild_Old_Makes_and_Models()
        ReDim CarMake(0)
        ReDim CarModel(0)

        Dim ID As Integer

        For Each C As Make__Detail In Make_List
            ID = C.MyID
            ' ReDim Preserve grows the array to the highest ID seen so far; a negative ID would
            ' fail on the index.
            If ID > CarMake.GetUpperBound(0) Then ReDim Preserve CarMake(ID)
            CarMake(ID) = C.Name
        Next

        Dim Years As Integer
        Dim Last_Year As Integer

        For Each C As Model__Detail In Model_List
            ID = C.MyID
            If ID > CarModel.GetUpperBound(0) Then ReDim Preserve CarModel(ID)
            ' A model with no matching make gets an empty Make__Detail, so Make is not left
            ' Nothing.
            C.Make = New Make__Detail
            For Each M As Make__Detail In Make_List
                If C.Make_ID = M.MyID Then
                    C.Make = M
                    Exit For
                End If
            Next
            C.Years.Clear()
            ' Years spans 1920 through two years after the current year, the same for every model.
            Last_Year = Now.AddYears(2).Year
            For Years = 1920 To Last_Year
                C.Years.Add(Years)
            Next
            CarModel(ID) = C
        Next

        ' Fills the gaps so that indexing any ID up to the highest yields a value rather than
        ' Nothing.
        For ID = 0 To CarMake.GetUpperBound(0)
            If IsNothing(CarMake(ID)) Then CarMake(ID) = ""
        Next
        For ID = 0 To CarModel.GetUpperBound(0)
            If IsNothing(CarModel(ID)) Then CarModel(ID) = New Model__Detail
        Next

        ' A second pass over LSModels, the same list as Model_List, drops models whose Make_ID
        ' matches no make. Removing during For Each would break the enumerator, so after each
        ' removal GoTo Do_Retry restarts the scan from the start, and Exit Do runs once a full
        ' pass removes nothing. CarModel was filled earlier, so dropped models remain in it.
        Do
            For Each C As Model__Detail In LSModels
                C.Make = New Make__Detail
                For Each M As Make__Detail In LSMakes
                    If C.Make_ID = M.MyID Then
                        C.Make = M
                        GoTo Make_Continue
                    End If
                Next
                LSModels.Remove(C)
                GoTo Do_Retry
Make_Continue:
                C.Years.Clear()
                Last_Year = Now.AddYears(2).Year
                For Years = 1920 To Last_Year
                    C.Years.Add(Years)
                Next
            Next
            Exit Do
Do_Retry:
        Loop
    End Sub

    ''' <summary>
    ''' Maps one hyphenated make spelling, matched ignoring case and surrounding spaces, to a spaced
    ''' spelling; any other input comes back unchanged and untrimmed.
    ''' </summary>
    Friend Shared Function Check_Make(ByVal sMake As String) As String
        If sMake.ToUpper.Trim = "MERCEDES-BENZ" Then
            Return "Mercedes Benz"
        Else
            Return sMake
        End If
    End Function

End Class
End Namespace
