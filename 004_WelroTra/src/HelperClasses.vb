' Keeps the price parts of one item as text, computes a priced breakdown from them, and turns them
' into a pipe-delimited string and back; it also obtains images for display. AutoV2Price stores
' every price part in one string dictionary keyed by its fixed, ordered key list, and that order
' sets the property mapping, the encoded field order and the order the breakdown adds things up.
' ImgCache fills LoadedImage from a built-in resource, a disk cache, an HTTP download or a request
' sent through WCF_Engine. The WCF path works in steps: Load sends the request, a Response handler
' picks out the matching reply, and SaveImage stores the result. TaskCompleted, with a
' TaskCompletedEventArgs, then signals the outcome.
Imports System.IO
Imports System.Net
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Ecomm

''' <summary>
''' Carries the outcome of an ImgCache image request; Success is False when the reply was an error,
''' blank, or not a readable image.
''' </summary>
Public Class TaskCompletedEventArgs
    Inherits EventArgs
    Public Property Success As Boolean

    Public Sub New(ByVal success As Boolean)
        Me.Success = success
    End Sub
End Class

Public Class AutoV2Price


    Dim __dictPrice As Dictionary(Of String, String)
    ''' <summary>
    ''' Position in this list is a contract: the properties read fixed indexes, Encode and Decode
    ''' map fields by index, and ReturnBreakdown adds entries in this order, so a percent entry
    ''' applies to the total of the entries before it.
    ''' </summary>
    Public ReadOnly keys As New List(Of String) _
        From {"Part Cost",   'Dollar
            "COGS Adjustment", 'Percent - based on Part cost
            "Part Markup",
            "Part Retail", 'Dollars
            "Labor",    ' Dollars
            "Override Add", ' Dollars
            "Override Replace", ' Dollars
            "Time Code",
            "OOA",
            "Holiday",
            "Discount",
            "Programming",
            "Vehicle Upcharge",
            "Shipping and Handling",
            "Sales Tax"} '  Percent - based on all preceding entries
    Public Property strPartKey As String
    Public Property strMarkup As String
    Public Property strTC As String
    Public Property isQuotable As Boolean
    ''' <summary>
    ''' True when the constructor got a dictionary or Decode accepted a string; False when the
    ''' constructor got Nothing.
    ''' </summary>
    Public Property LoadedItem As Boolean
    Private Property _dictPrice As Dictionary(Of String, String)
        Get
            Return __dictPrice
        End Get
        Set(value As Dictionary(Of String, String))
            __dictPrice = value
        End Set
    End Property

    ' Backing properties
    Public Property Cost As String
        Get
            Return GetPrice(keys(0))
        End Get
        Set(value As String)
            SetPrice(keys(0), value)
        End Set
    End Property

    Public Property Markup As String
        Get
            Return GetPrice(keys(2))
        End Get
        Set(value As String)
            SetPrice(keys(2), value)
        End Set
    End Property

    ''' <summary>
    ''' The Decimal properties convert to and from the stored text, so setting Retail to 165 stores
    ''' "165", and the getter needs the stored text to be numeric.
    ''' </summary>
    Public Property Retail As Decimal
        Get
            Return GetPrice(keys(3))
        End Get
        Set(value As Decimal)
            SetPrice(keys(3), value)
        End Set
    End Property

    Public Property Labor As Decimal
        Get
            Return GetPrice(keys(4))
        End Get
        Set(value As Decimal)
            SetPrice(keys(4), value)
        End Set
    End Property

    Public Property Override_Add As Decimal
        Get
            Return GetPrice(keys(5))
        End Get
        Set(value As Decimal)
            SetPrice(keys(5), value)
        End Set
    End Property

    Public Property Override_Replace As Decimal
        Get
            Return GetPrice(keys(6))
        End Get
        Set(value As Decimal)
            SetPrice(keys(6), value)
        End Set
    End Property

    Public Property Time_Code As Decimal
        Get
            Return GetPrice(keys(7))
        End Get
        Set(value As Decimal)
            SetPrice(keys(7), value)
        End Set
    End Property

    Public Property OOA As Decimal
        Get
            Return GetPrice(keys(8))
        End Get
        Set(value As Decimal)
            SetPrice(keys(8), value)
        End Set
    End Property

    Public Property Holiday As Decimal
        Get
            Return GetPrice(keys(9))
        End Get
        Set(value As Decimal)
            SetPrice(keys(9), value)
        End Set
    End Property

    Public Property Discount As Decimal
        Get
            Return GetPrice(keys(10))
        End Get
        Set(value As Decimal)
            SetPrice(keys(10), value)
        End Set
    End Property

    Public Property Programming As String
        Get
            Return GetPrice(keys(11))
        End Get
        Set(value As String)
            SetPrice(keys(11), value)
        End Set
    End Property

    Public Property Vehicle_Upcharge As String
        Get
            Return GetPrice(keys(12))
        End Get
        Set(value As String)
            SetPrice(keys(12), value)
        End Set
    End Property

    Public Property Shipping_and_Handling As String
        Get
            Return GetPrice(keys(13))
        End Get
        Set(value As String)
            SetPrice(keys(13), value)
        End Set
    End Property

    Public Property COGS_Adjustment As String
        Get
            Return GetPrice(keys(1))
        End Get
        Set(value As String)
            SetPrice(keys(1), value)
        End Set
    End Property

    Public Property Sales_Tax As Decimal
        Get
            Return GetPrice(keys(14))
        End Get
        Set(value As Decimal)
            SetPrice(keys(14), value)
        End Set
    End Property

    ' Access method for price values
    Private Function GetPrice(key As String) As String
        ' Listed keys are read straight from the dictionary, which initalize has filled for every
        ' key, so this lookup finds each listed key after construction.
        If keys.Contains(key) Then
            Return _dictPrice(key)
        End If
        ' The integer 0 is returned as the string "0".
        Return 0 ' Default value if key not found
    End Function

    ' Set method for price values
    Private Sub SetPrice(key As String, value As String)
        ' Keys not in the list are silently ignored.
        If keys.Contains(key) Then
            _dictPrice(key) = value
        End If
    End Sub

    ' Initialization method
    Private Sub initalize(dict As Dictionary(Of String, String), partKey As String, markupText As String, TC As String)
        ' With no dictionary, an empty one is made and LoadedItem marks the item as not loaded.
        If dict Is Nothing Then
            LoadedItem = False
            dict = New Dictionary(Of String, String)
        Else
            LoadedItem = True
        End If

        ' The given dictionary is kept, not copied, so the defaults added below and later SetPrice
        ' calls also change the caller's dictionary.
        _dictPrice = dict
        strMarkup = markupText
        strPartKey = partKey
        strTC = TC

        ' Add default values for keys not present in the dictionary
        For Each key In Me.keys
            If Not _dictPrice.ContainsKey(key) Then
                _dictPrice.Add(key, 0)
            End If
        Next
    End Sub

    ' Comparison method
    Public Function Compare(newV2Price As AutoV2Price) As String
        Dim sb As New Text.StringBuilder

        ' The part key difference is reported first, then one line per changed key; an empty
        ' result means nothing differs.
        If Not Me.strPartKey = newV2Price.strPartKey Then
            sb.AppendLine(String.Format("changed Part: {0} to {1}", Me.strPartKey, newV2Price.strPartKey))
        End If
        ' Compare fields
        For Each sKey In Me.keys
            Dim myV = Me.GetPrice(sKey)
            Dim newPV = newV2Price.GetPrice(sKey)
            ' Values are compared as text, so "10" and "10.00" count as a change.
            If Not myV = newPV Then
                sb.AppendLine(String.Format("changed {0}: {1} to {2}", sKey, myV, newPV))
            End If
        Next

        Return sb.ToString
    End Function

    Public Class BreakdownResult
        Public Property Breakdown As String
        Public Property Total As Decimal
    End Class

    Public Function ReturnBreakdown() As BreakdownResult
        ' isPart never changes, so the branch test below is true exactly when the stored value
        ' contains a percent sign.
        Dim isPart As Boolean = True
        Dim RetVal As New BreakdownResult
        RetVal.Breakdown &= String.Format("Part#: {0}", strPartKey) & Environment.NewLine
        Dim COGSADJ As Decimal = 0
        Dim runningTotal As Decimal = 0
        Dim sMarkUp As String = String.Empty
        ' Iterate through fields, adding MarkUp to parts
        Dim dictP As New Dictionary(Of String, Boolean)
        For Each sKey In Me.keys
            Dim sValue = Me.GetPrice(sKey)

            If sValue.Contains("%") Then
                dictP.Add(sKey, True)

                sValue = sValue.Replace("%", String.Empty)
            Else
                dictP.Add(sKey, False)
            End If


            Dim Orig As Decimal = 0
            Dim value As Decimal = 0
            ' Text that does not parse leaves value at 0, so like a zero entry it adds no line and
            ' does not change the total.
            If Decimal.TryParse(sValue, value) Then
                value = Decimal.Round(CDec(sValue), 2)
            End If

            If Not value = 0 Then
                If isPart = dictP(sKey) Then ' no deal if both are dollars or both are percents
                    If sKey = "Part Markup" Then
                        ' Cost 100 and COGS 10% give a running total of 110, which already holds
                        ' COGSADJ 10. A 50% markup is then 110 * 50 / 100 = 55, and Retail becomes
                        ' 165.
                        value = Decimal.Round(runningTotal * value / 100, 2)
                        Me.Retail = value + COGSADJ + Me.Cost
                    ElseIf sKey = "COGS Adjustment" Then
                        ' The COGS percent applies to Cost alone, not to the running total: Cost
                        ' 100 with "10%" gives 10.
                        value = Decimal.Round(CDec(Me.Cost) * value / 100, 2)
                        COGSADJ = value
                    ElseIf sKey = "Part Retail" Then
                        ' Orig equals value, so the running total gains nothing; the line shows
                        ' the Retail that Part Markup just wrote, for example 165.
                        Orig = value
                    Else
                        ' Other percents apply to everything added so far: a running total of 165
                        ' with Sales Tax "8%" gives 13.2.
                        value = Decimal.Round(runningTotal * value / 100, 2)
                    End If
                Else
                    If sKey = "Part Markup" Then
                        ' The dollar markup is Me.Markup, as the COGS adjustment is already in
                        ' the running total; Retail adds both to the cost. Cost 100, COGS $10 and
                        ' markup $20 give a COGS line of 10 and a markup line of 20, for a total
                        ' and Retail of 130.
                        value = Decimal.Round(CDec(Me.Markup), 2)
                        Me.Retail = CDec(value + COGSADJ + Me.Cost)
                    ElseIf sKey = "COGS Adjustment" Then
                        value = Decimal.Round(value, 2)
                        COGSADJ = value
                    ElseIf sKey = "Part Retail" Then
                        Orig = value
                    Else
                        value = Decimal.Round(value, 2)
                    End If
                End If
                ' Orig is declared inside the loop, so it is zero for every key except Part
                ' Retail.
                runningTotal += value - Orig

                ' The label shows the entered amount with its unit, so "50%" prints "50% Markup:
                ' 55" and "20" prints "$20 Markup: 20".
                Dim sPR As String = If(dictP(sKey), "%", String.Empty)
                Dim sDl As String = If(Not dictP(sKey), "$", String.Empty)
                Select Case sKey
                    Case "Part Markup"
                        RetVal.Breakdown &= String.Format("{0}{1}{2} Markup: ", sDl, sValue, sPR) & value & Environment.NewLine
                    Case "COGS Adjustment"
                        RetVal.Breakdown &= String.Format("{0}{1}{2} COGS Adj: ", sDl, sValue, sPR) & value & Environment.NewLine
                    Case Else
                        RetVal.Breakdown &= sKey & ": " & value & Environment.NewLine
                End Select
            End If
        Next

        ' Besides the result, Retail has been overwritten in the dictionary, and a later Encode
        ' will include it.
        RetVal.Total = runningTotal
        RetVal.Breakdown &= "Grand Total: " & RetVal.Total & Environment.NewLine
        Return RetVal
    End Function

    ' Encoding method
    Public Function Encode() As String
        ' Writes the fifteen values in key order, then part key, markup text and time code, giving
        ' eighteen fields with the pipe only between fields.
        Dim returnString As String = String.Empty
        For Each sKey In Me.keys
            Dim sValue = Me.GetPriceString(sKey)
            returnString &= sValue & "|"
        Next

        returnString &= strPartKey & "|"
        returnString &= strMarkup & "|"
        returnString &= strTC
        Return returnString
    End Function

    ' Decoding method
    Public Sub Decode(encoded As String)
        ' A value containing a pipe adds extra fields, so the count check below rejects the whole
        ' string.
        Dim oThing As New List(Of String)(encoded.Split("|"c))

        ' Any other field count leaves the object unchanged, with no error.
        If oThing.Count = Me.keys.Count + 3 Then
            ' A fresh dictionary drops earlier values, and because it is not Nothing, LoadedItem
            ' becomes True.
            initalize(New Dictionary(Of String, String), oThing(oThing.Count - 3), oThing(oThing.Count - 2), oThing(oThing.Count - 1))
            For Each sKey In Me.keys
                Dim index As Integer = Me.keys.IndexOf(sKey)
                ' Blank fields are stored as "0".
                If String.IsNullOrWhiteSpace(oThing(index)) Then
                    Me.SetPrice(sKey, 0)
                Else
                    Me.SetPrice(sKey, oThing(index))
                End If
            Next
        End If
    End Sub

    ' Convert to string for encode
    Private Function GetPriceString(key As String) As String
        Return GetPrice(key)
    End Function

    Public Sub New(dictPrice As Dictionary(Of String, String), partKey As String, Markup As String, TC As String)
        initalize(dictPrice, partKey, Markup, TC)
    End Sub

End Class

''' <summary>
''' Holds one image at a time for display and fills it synchronously from resources, disk or HTTP,
''' or asynchronously through WCF_Engine.
''' </summary>
Public Class ImgCache
    Implements IDisposable

    Dim _LoadedImage As Image
    ''' <summary>
    ''' Each Load call takes a new ID, so replies to earlier requests from this instance are
    ''' ignored.
    ''' </summary>
    Dim My_ID As Long
    ''' <summary>
    ''' Prevents a second subscription, which would process each reply twice.
    ''' </summary>
    Dim handlerAttached As Boolean = False
    Const FILE_TAG As String = "ImgCache"
    Public Imageloaded As Boolean = False
    Public Event TaskCompleted(ByVal sender As Object, ByVal e As TaskCompletedEventArgs)

    Public Property LoadedImage As Image
        Get
            Return _LoadedImage
        End Get
        Set(value As Image)
            _LoadedImage = value
        End Set
    End Property

    ''' <summary>
    ''' Prox and Smart map to the same resource, and Load never disposes an image that is a value in
    ''' this dictionary.
    ''' </summary>
    Public KeyTypeDict As New Dictionary(Of String, Bitmap) From {
            {"Mechanical", My.Resources.mech},
            {"Transponder", My.Resources.Transponder},
            {"Prox", My.Resources.PTS},
            {"Smart", My.Resources.PTS},
            {"Flip", My.Resources.Flip},
            {"Remote Head", My.Resources.RHK},
            {"Vats", My.Resources.VATS}
        }

    Public Sub LoadFromHttp(httptext As String)
        Try
            LoadedImage = Nothing
            Imageloaded = False

            Dim ImagesDir As String = Paths.Images_Temp
            If Not Directory.Exists(ImagesDir) Then
                Directory.CreateDirectory(ImagesDir)
            End If

            If String.IsNullOrWhiteSpace(httptext) Then
                Return
            End If

            ' Only the first 100 characters name the cache file, so two addresses that agree in
            ' their first 100 kept characters share one cached image.
            Dim fileName As String = httptext.ToCharactersandNumbers
            Dim FilePath As String = Path.Combine(ImagesDir, Mid(fileName, 1, 100))

            ' Check if the image is already cached
            If File.Exists(FilePath) Then
                ' Load the image from the local cache
                Try
                    LoadedImage = Image.FromFile(FilePath)
                    Imageloaded = True
                Catch ex As Exception
                    Loggingx.Logger.Record(ex, "Error loading image from file", FILE_TAG, True)
                End Try
            Else
                ' Download and cache the image
                Using client As New WebClient()
                    Try
                        Dim imageBytes() As Byte = client.DownloadData(httptext)

                        ' Load the image from the byte array
                        Using ms As New MemoryStream(imageBytes)
                            Using img As Image = Image.FromStream(ms)
                                ' The copy no longer depends on the MemoryStream, which is closed
                                ' when the Using block ends.
                                LoadedImage = New Bitmap(img)
                            End Using

                            ' Save the image to the cache directory
                            LoadedImage.Save(FilePath)
                            Imageloaded = True
                        End Using
                    Catch ex As Exception
                        ' If the save fails, LoadedImage keeps the downloaded bitmap while
                        ' Imageloaded stays False.
                        Loggingx.Logger.Record(ex, "Error downloading or processing image", FILE_TAG, True)
                    End Try
                End Using
            End If
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Unexpected error in LoadFromHttp", FILE_TAG, True)
        End Try
    End Sub

    Public Sub LoadDefault(keytype As String)
        LoadedImage = Nothing
        Imageloaded = False
        ' Picks the first dictionary key found anywhere in keytype, ignoring case, so "remote head
        ' key" selects "Remote Head"; keytype must not be Nothing.
        Dim sRet = KeyTypeDict.Keys.FirstOrDefault(Function(x) keytype.IndexOf(x, StringComparison.OrdinalIgnoreCase) >= 0)
        If Not String.IsNullOrWhiteSpace(sRet) Then
            LoadedImage = KeyTypeDict(sRet)
            Imageloaded = True
        Else
            Imageloaded = False
        End If
    End Sub

    Public Sub Load(ByVal sKey As String)
        Try
            Dim previousImage As Image = LoadedImage
            LoadedImage = Nothing
            Imageloaded = False
            ' Load from WCF, save to disk, and assign to _loadedImage
            My_ID = Misc.Get_Special_ID()
            Const Action = 61020

            Dim ImagesDir = Paths.Images_Temp
            If Not Directory.Exists(ImagesDir) Then
                Directory.CreateDirectory(ImagesDir)
            End If

            If String.IsNullOrWhiteSpace(sKey) Then
                Return
            End If

            ' A key that resolves outside the image folder throws here, and the catch below logs
            ' it.
            Dim FilePath As String = GetCacheFilePath(ImagesDir, sKey)
            If File.Exists(FilePath) Then
                ' Load the image from the local cache
                Using img As Image = Image.FromFile(FilePath)
                    ' Copying into a new Bitmap lets the file-backed image be disposed at once, so
                    ' the cache file is not kept open.
                    LoadedImage = New Bitmap(img)
                End Using
                If previousImage IsNot Nothing AndAlso Not KeyTypeDict.ContainsValue(TryCast(previousImage, Bitmap)) Then previousImage.Dispose()
                Imageloaded = True
            Else
                AttachHandlerIfNeeded()
                ' The image arrives later via the Response event; until then LoadedImage is
                ' Nothing and Imageloaded is False.
                WCF_Engine.SendData(Action, WCF_Engine.Sections.Active_Jobs, 0, My_ID, New String() {sKey, "Image"}, Nothing, Nothing)
            End If
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "New", FILE_TAG, True)
        End Try
    End Sub

    Public Sub SaveImage(ByVal sKey As String, ByVal img As Image)
        Dim ImagesDir = Paths.Images_Temp
        If Not Directory.Exists(ImagesDir) Then
            Directory.CreateDirectory(ImagesDir)
        End If

        Dim imagePath = GetCacheFilePath(ImagesDir, sKey)
        ' The image is written to the cache before it becomes LoadedImage, so a failed save leaves
        ' LoadedImage unchanged and the exception goes to the caller.
        img.Save(imagePath)

        LoadedImage = img
    End Sub

    Private Shared Function GetCacheFilePath(imagesDir As String, sKey As String) As String
        ' imagesDir is joined without a separator, so it must end with one; asterisks become
        ' underscores.
        Dim filePath As String = imagesDir & sKey.Replace("*", "_")
        Dim cacheFolder As String = Path.GetDirectoryName(Path.GetFullPath(imagesDir & "_"))
        Dim fileFolder As String = Path.GetDirectoryName(Path.GetFullPath(filePath))
        ' Comparing parent folders rejects keys that point elsewhere: with "C:\Cache\", key "AB*1"
        ' gives "C:\Cache\AB_1" and passes, but "..\x" resolves to "C:\x" and throws.
        If Not String.Equals(cacheFolder, fileFolder, StringComparison.OrdinalIgnoreCase) Then
            Throw New ArgumentException("Image key does not name a file in the image folder.", NameOf(sKey))
        End If
        Return filePath
    End Function


    Private Sub Connection__Response(r As WCF_Engine.Request_Details)
        If r Is Nothing Then Return
        ' All instances with the handler attached receive every response, so only replies carrying
        ' this instance's current ID pass.
        If r.Page_ID <> My_ID Then Return

        If r.Section <> WCF_Engine.Sections.Active_Jobs Then Return

        Connection__Response__Action(r)
    End Sub


    Private Sub Connection__Response__Action(r As WCF_Engine.Request_Details)
        If r Is Nothing Then Return

        Dim success As Boolean = True
        Try
            ' Only header 61020 is handled; any other header still raises TaskCompleted with
            ' Success True.
            Select Case r.Header
                Case 61020
                    If r.Results IsNot Nothing Then
                        If r.Results.StartsWith("Error") Then
                            Throw New Exception(r.Results)
                        End If
                    Else
                        Throw New Exception("ERROR - Blank Result")
                    End If

                    If Me Is Nothing Then
                        Throw New Exception("ERROR - IMG object null")
                    End If

                    ' The result text is taken as base64 image data; invalid data throws and
                    ' reports failure.
                    Dim bytes As Byte() = Convert.FromBase64String(r.Results)
                    Try
                        Using ms As New MemoryStream(bytes)
                            Using img As Image = Image.FromStream(ms)
                                ' The first entry of r.s is used as the cache key, and the copied
                                ' Bitmap becomes LoadedImage through SaveImage.
                                SaveImage(r.s(0), New Bitmap(img))
                            End Using
                        End Using
                        Imageloaded = True
                    Catch ex As Exception
                        success = False
                        Loggingx.Logger.Record(ex, "Error processing image", FILE_TAG, True)
                    End Try
            End Select
        Catch ex As Exception
            success = False
            Loggingx.Logger.Record(ex, "Response", FILE_TAG, True)
        Finally
            ' This is raised on every outcome, including errors, and Success reports whether it succeeded.
            RaiseEvent TaskCompleted(Me, New TaskCompletedEventArgs(success))
        End Try
    End Sub
    Public Sub AttachHandlerIfNeeded()
        ' The handler stays attached after a reply, so later Load calls reuse it until Dispose.
        If Not handlerAttached Then
            AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response
            handlerAttached = True
        End If
    End Sub
    Private Sub DetachHandler()
        If handlerAttached Then
            RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
            handlerAttached = False
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Only the response handler is removed; LoadedImage is not disposed here.
        DetachHandler()
        GC.SuppressFinalize(Me)
    End Sub

    Protected Overrides Sub Finalize()
        Dispose()
        MyBase.Finalize()
    End Sub
End Class
