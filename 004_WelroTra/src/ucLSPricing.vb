' Drives a cascading vehicle lookup against a pricing server and shows priced key items for the
' chosen vehicle. Each list is fetched by a POST with an empty body and read from a JSON reply
' with Newtonsoft. Load starts a background thread that fetches vendors and binds them on the UI
' thread. Selecting the first vendor loads makes, a make loads models and a model loads years.
' Find needs coordinates from setGPS, fills the key types and the priced parts list, and checking
' a type fills the grid. Selecting a row fills the result labels, and Lock Price hands them to the
' host through Details__Updated.
Imports System.IO
Imports System.Net
Imports System.Text
Imports Newtonsoft.Json

Public Class ucLSPricing
    Public itemarraystorage As String = ""

    ''' <summary>
    ''' Root of every endpoint below. Each lookup adds its own query string to one of these paths.
    ''' </summary>
    Dim IxsaraBaseURI As String = "http://pricing-server.example:81"
    Dim VehicleInfoURI As String = IxsaraBaseURI & "/secure/ecommerce/dispatch/vehicles_info.aspx"
    Dim VendorInfoURI As String = IxsaraBaseURI & "/secure/ecommerce/dispatch/vendor_info.aspx"
    Dim MwkKeytypeInfoURI As String = IxsaraBaseURI & "/secure/ecommerce/dispatch/mwkroutine.ashx"
    Dim AKSKeytypeInfoURI As String = IxsaraBaseURI & "/secure/ecommerce/dispatch/aksroutine.ashx"
    ''' <summary>
    ''' Full priced list for the current vehicle, replaced on each Find by LoadPricedItems and
    ''' filtered by type when a checkbox changes. It stays Nothing until a lookup has run.
    ''' </summary>
    Dim CurrentPartsList As List(Of ItemListReturnJSON)

    ''' <summary>
    ''' The four small classes are the JSON row shapes for the vendor, make, year and model replies.
    ''' Newtonsoft matches JSON names to these properties without regard to case.
    ''' </summary>
    Public Class VendorClass
        Public Property Id() As Int32
        Public Property Vendor() As String
    End Class
    Public Class MakeClass
        Public Property Id() As Int32
        Public Property Make() As String
    End Class
    Public Class YearClass
        Public Property Id() As Int32
        Public Property Year() As String
    End Class
    Public Class ModelClass
        Public Property Id() As Int32
        Public Property Model() As String
    End Class
    ''' <summary>
    ''' One priced item. Every property starts as an empty string, so a field missing from the JSON
    ''' reads as "" rather than Nothing.
    ''' </summary>
    Public Class ItemListReturnJSON
        Public Property PRICE As String = ""
        Public Property SKU As String = ""
        Public Property FCC As String = ""
        Public Property OEM As String = ""
        Public Property TYPE As String = ""
        Public Property IMAGEsrc As String = ""
    End Class
    ''' <summary>
    ''' The subset of CurrentPartsList whose TYPE matches the checked key type. It is cleared and
    ''' rebuilt on every checkbox change.
    ''' </summary>
    Dim ShowPartsList As New List(Of ItemListReturnJSON)

    ''' <summary>
    ''' Raised toward the host when the user picks a year, make, model or locks a price.
    ''' </summary>
    Public Event Veh_Year__Updated(ByVal vYear As Integer)
    Public Event Veh_Make__Updated(ByVal sMake As String)
    Public Event Veh_Model__Updated(ByVal sModel As String)
    Public Event Details__Updated(ByVal sType As String, ByVal sSKU As String, ByVal dPrice As Decimal, ByVal sVendor As String, ByVal Additonal_Notes As String)

    ''' <summary>
    ''' The decimals become the text of the lat and lon boxes. refresh_GPS_Check then decides from
    ''' that text whether searching is allowed.
    ''' </summary>
    Public Sub setGPS(dLat As Decimal, dLon As Decimal)
        lat.Text = dLat
        lon.Text = dLon
        refresh_GPS_Check()
    End Sub
    Public Sub setVMake(v As String)

    End Sub
    Public Sub setVModel(v As String)

    End Sub
    Public Sub setVYear(v As Integer)

    End Sub

    ''' <summary>
    ''' FormInit runs off the UI thread so the vendor request does not freeze the control while it
    ''' loads. Any control access from there must go through Invoke.
    ''' </summary>
    Private Sub ucLSPricing_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim LoaderThread As New System.Threading.Thread(AddressOf FormInit)
        LoaderThread.Start()
    End Sub
    ''' <summary>
    ''' Searching is allowed only when both coordinate texts are longer than one character. For
    ''' example, lat "5" keeps the panel disabled. The "No GPS" caption is the flag that the Find
    ''' handler tests.
    ''' </summary>
    Private Sub refresh_GPS_Check()
        If Len(lat.Text) > 1 And Len(lon.Text) > 1 Then
            Panel1.Enabled = True
            buttFind.Text = "Find"
        Else
            Panel1.Enabled = False
            buttFind.Text = "No GPS"
        End If
    End Sub
    ''' <summary>
    ''' Runs on the loader thread started in Load.
    ''' </summary>
    Private Sub FormInit()
        LoadVendorInfo()
        ' Runs after LoadVendorInfo has already bound the vendor list through its own Invoke, so
        ' the list is filled, if the reply held vendors, before SelectedIndex below.
        Me.Invoke(New MethodInvoker(AddressOf FormInit__Finished))
    End Sub
    ''' <summary>
    ''' Runs on the UI thread through Invoke.
    ''' </summary>
    Private Sub FormInit__Finished()
        ' With at least one vendor in the list, the first is selected. Selecting it fires the
        ' vendor handler, which loads makes.
        If vVendor.Items.Count > 0 Then vVendor.SelectedIndex = 0
        CheckedListBox1.CheckOnClick = True
        Keyinfo.TabPages(0).Text = "Vehicle Info"
        Keyinfo.TabPages(1).Text = "Key Prices"
        refresh_GPS_Check()
    End Sub
    ''' <summary>
    ''' Runs on the loader thread. If the request fails, the error is shown and myresponse stays
    ''' empty, but it is still passed on to the unload step.
    ''' </summary>
    Private Sub LoadVendorInfo()
        Dim myresponse As String = ""
        Dim myhttp As WebRequest = WebRequest.Create(VendorInfoURI)
        '=================================================================================
        'create the postData
        Dim postData As String = ""
        Dim byteArray = Encoding.UTF8.GetBytes(postData)

        myhttp.Method = "POST"
        myhttp.ContentType = "application/x-www-form-urlencoded"
        myhttp.ContentLength = byteArray.Length

        Try
            Using dataStream As Stream = myhttp.GetRequestStream
                dataStream.Write(byteArray, 0, byteArray.Length)
                dataStream.Close()
            End Using

            ' Get the response.
            Using MyResp As System.Net.WebResponse = myhttp.GetResponse()
                ' Get the stream containing content returned by the server.
                ' Open the stream using a StreamReader for easy access.
                Using reader As New StreamReader(MyResp.GetResponseStream())
                    ' Read the content.
                    myresponse = reader.ReadToEnd()
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
        ' Invoke runs the binding on the UI thread and waits for it. That wait is what lets
        ' FormInit count on the list being bound before its own Invoke.
        Me.Invoke(New LoadVendorInfo__UnloadD(AddressOf LoadVendorInfo__Unload), myresponse)
    End Sub
    Delegate Sub LoadVendorInfo__UnloadD(ByVal myresponse As String)
    ''' <summary>
    ''' Dependent lists are emptied before the vendors are bound, so no makes, models or years from
    ''' an earlier vendor remain.
    ''' </summary>
    Public Sub LoadVendorInfo__Unload(ByVal myresponse As String)
        Dim Decoded() As VendorClass = JsonConvert.DeserializeObject(Of VendorClass())(myresponse)
        vMake.Items.Clear()
        vModel.Items.Clear()
        vYear.Items.Clear()
        vVendor.Items.Clear()
        'load the combobox here
        vVendor.DataSource = Decoded
        vVendor.DisplayMember = "vendor"
        vVendor.ValueMember = "id"
    End Sub
    ''' <summary>
    ''' Runs on the UI thread and blocks it until the reply arrives. It needs a selected vendor,
    ''' because s.Vendor is read with no null check. The vendor name is URL-encoded into the query
    ''' string.
    ''' </summary>
    Private Sub LoadMakeInfo()
        Dim myresponse As String = ""
        Dim s As VendorClass = vVendor.SelectedItem
        Dim myhttp As WebRequest = WebRequest.Create(VehicleInfoURI & "?vendor=" & WebUtility.UrlEncode(s.Vendor))
        '=================================================================================
        'create the postData
        Dim postData As String = ""
        Dim byteArray = Encoding.UTF8.GetBytes(postData)

        myhttp.Method = "POST"
        myhttp.ContentType = "application/x-www-form-urlencoded"
        myhttp.ContentLength = byteArray.Length

        Try
            Using dataStream As Stream = myhttp.GetRequestStream
                dataStream.Write(byteArray, 0, byteArray.Length)
                dataStream.Close()
            End Using

            ' Get the response.
            Using MyResp As System.Net.WebResponse = myhttp.GetResponse()
                ' Get the stream containing content returned by the server.
                ' Open the stream using a StreamReader for easy access.
                Using reader As New StreamReader(MyResp.GetResponseStream())
                    ' Read the content.
                    myresponse = reader.ReadToEnd()
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
        ' A failed request leaves myresponse empty, and it is still handed to the deserializer.
        Dim Decoded() As MakeClass = JsonConvert.DeserializeObject(Of MakeClass())(myresponse)
        'load the combobox here
        vMake.DataSource = Decoded
        vMake.DisplayMember = "Make"
        vMake.ValueMember = "id"
    End Sub
    Private Sub vVendor_SelectedIndexChanged(sender As Object, e As EventArgs)
        LoadMakeInfo()
    End Sub

    ''' <summary>
    ''' Years depend on vendor, make and model together, so all three must be selected.
    ''' </summary>
    Private Sub LoadYearInfo()
        Dim myresponse As String = ""
        Dim s As VendorClass = vVendor.SelectedItem
        Dim m As MakeClass = vMake.SelectedItem
        Dim mdl As ModelClass = vModel.SelectedItem
        ' For the vendor named "AKS" the model parameter carries the model's Id. Every other
        ' vendor sends the model name.
        Dim myhttp As WebRequest = WebRequest.Create(VehicleInfoURI &
                                        "?vendor=" & WebUtility.UrlEncode(s.Vendor) &
                                        "&make=" & WebUtility.UrlEncode(m.Make) &
                                        "&model=" & WebUtility.UrlEncode(If(s.Vendor = "AKS", mdl.Id, mdl.Model)))
        '=================================================================================
        'create the postData
        Dim postData As String = ""
        Dim byteArray = Encoding.UTF8.GetBytes(postData)

        myhttp.Method = "POST"
        myhttp.ContentType = "application/x-www-form-urlencoded"
        myhttp.ContentLength = byteArray.Length

        Try
            Using dataStream As Stream = myhttp.GetRequestStream
                dataStream.Write(byteArray, 0, byteArray.Length)
                dataStream.Close()
            End Using

            ' Get the response.
            Using MyResp As System.Net.WebResponse = myhttp.GetResponse()
                ' Get the stream containing content returned by the server.
                ' Open the stream using a StreamReader for easy access.
                Using reader As New StreamReader(MyResp.GetResponseStream())
                    ' Read the content.
                    myresponse = reader.ReadToEnd()
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
        Dim Decoded() As YearClass = JsonConvert.DeserializeObject(Of YearClass())(myresponse)
        'load the combobox here
        vYear.DataSource = Decoded
        vYear.DisplayMember = "year"
        vYear.ValueMember = "id"
    End Sub
    ''' <summary>
    ''' Models are keyed by vendor and make. The reply is bound the same way as makes.
    ''' </summary>
    Private Sub LoadModelInfo()
        Dim myresponse As String = ""
        Dim s As VendorClass = vVendor.SelectedItem
        Dim m As MakeClass = vMake.SelectedItem
        Dim myhttp As WebRequest = WebRequest.Create(VehicleInfoURI & "?vendor=" & WebUtility.UrlEncode(s.Vendor) & "&make=" & WebUtility.UrlEncode(m.Make))
        '=================================================================================
        'create the postData
        Dim postData As String = ""
        Dim byteArray = Encoding.UTF8.GetBytes(postData)

        myhttp.Method = "POST"
        myhttp.ContentType = "application/x-www-form-urlencoded"
        myhttp.ContentLength = byteArray.Length

        Try
            Using dataStream As Stream = myhttp.GetRequestStream
                dataStream.Write(byteArray, 0, byteArray.Length)
                dataStream.Close()
            End Using

            ' Get the response.
            Using MyResp As System.Net.WebResponse = myhttp.GetResponse()
                ' Get the stream containing content returned by the server.
                ' Open the stream using a StreamReader for easy access.
                Using reader As New StreamReader(MyResp.GetResponseStream())
                    ' Read the content.
                    myresponse = reader.ReadToEnd()
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
        Dim Decoded() As ModelClass = JsonConvert.DeserializeObject(Of ModelClass())(myresponse)
        'load the combobox here
        vModel.DataSource = Decoded
        vModel.DisplayMember = "model"
        vModel.ValueMember = "id"
    End Sub

    ''' <summary>
    ''' With no selected item there is nothing to report, so the handler returns early.
    ''' </summary>
    Private Sub vYear_SelectedIndexChanged(sender As Object, e As EventArgs) Handles vYear.SelectedIndexChanged
        If IsNothing(vYear.SelectedItem) Then Exit Sub 'came from a conversion and not a user...

        ' When sInt accepts the year, the host is told and Find is clicked in code. Picking a year
        ' therefore runs the price lookup without a separate click.
        If sInt(vYear.SelectedItem.Year) Then
            RaiseEvent Veh_Year__Updated(vYear.SelectedItem.Year)
            buttFind.PerformClick()
        End If
    End Sub
    Private Sub vMake_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles vMake.SelectedIndexChanged
        ' The whole control is disabled while the synchronous request runs, so no other list can
        ' change mid-load.
        Me.Enabled = False
        ' Only an index above 0 clears and reloads models and notifies the host. Index 0 and no
        ' selection (-1) change nothing.
        If vMake.SelectedIndex > 0 Then
            ' Years hang off the model, so both child lists are dropped before the new models
            ' arrive.
            vModel.DataSource = Nothing
            vYear.DataSource = Nothing
            LoadModelInfo()
            RaiseEvent Veh_Make__Updated(vMake.SelectedItem.Make)
        End If
        Me.Enabled = True
    End Sub
    Private Sub vModel_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles vModel.SelectedIndexChanged
        Me.Enabled = False
        ' Years are queried only while a model list is bound, so a cleared model list does not
        ' trigger a year request.
        If vModel.DataSource IsNot Nothing Then
            vYear.DataSource = Nothing
            LoadYearInfo()
            Me.Enabled = True
            ' The host hears of a model only for an index above 0, although years load for index 0
            ' too.
            If vModel.SelectedIndex > 0 Then
                RaiseEvent Veh_Model__Updated(vModel.SelectedItem.Model)
            End If
        End If
    End Sub
    ''' <summary>
    ''' A vendor change invalidates everything below it. All three child lists are unbound before
    ''' makes are fetched again.
    ''' </summary>
    Private Sub vVendor_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles vVendor.SelectedIndexChanged
        Me.Enabled = False
        vModel.DataSource = Nothing
        vYear.DataSource = Nothing
        vMake.DataSource = Nothing
        LoadMakeInfo()
        Me.Enabled = True
    End Sub
    ''' <summary>
    ''' Fetches the key type names for the selected vehicle and the customer's coordinates. Year,
    ''' make and model must all be selected, since their properties are read with no null checks.
    ''' </summary>
    Private Sub LoadCblItems()
        Dim myresponse As String = ""
        Dim y As YearClass = vYear.SelectedItem
        Dim m As MakeClass = vMake.SelectedItem
        Dim mdl As ModelClass = vModel.SelectedItem
        '=================================================================================
        Dim myhttp As WebRequest
        ' The vendor at index 0 goes to the AKS endpoint, which also takes the year's Id as
        ' prodID. Every other index uses the Mwk endpoint without it. The choice follows list
        ' position, not the vendor name.
        If vVendor.SelectedIndex = 0 Then
            myhttp = WebRequest.Create(AKSKeytypeInfoURI & "?year=" & WebUtility.UrlEncode(y.Year) & "&make=" & WebUtility.UrlEncode(m.Make) & "&model=" & WebUtility.UrlEncode(mdl.Model) & "&prodID=" & WebUtility.UrlEncode(y.Id) & "&lat=" & WebUtility.UrlEncode(lat.Text) & "&lon=" & WebUtility.UrlEncode(lon.Text))
        Else
            myhttp = WebRequest.Create(MwkKeytypeInfoURI & "?year=" & WebUtility.UrlEncode(y.Year) & "&make=" & WebUtility.UrlEncode(m.Make) & "&model=" & WebUtility.UrlEncode(mdl.Model) & "&lat=" & WebUtility.UrlEncode(lat.Text) & "&lon=" & WebUtility.UrlEncode(lon.Text))
        End If
        '=================================================================================
        'create the postData
        Dim postData As String = ""
        Dim byteArray = Encoding.UTF8.GetBytes(postData)

        myhttp.Method = "POST"
        myhttp.ContentType = "application/x-www-form-urlencoded"
        myhttp.ContentLength = byteArray.Length

        Try
            Using dataStream As Stream = myhttp.GetRequestStream
                dataStream.Write(byteArray, 0, byteArray.Length)
                dataStream.Close()
            End Using

            ' Get the response.
            Using MyResp As System.Net.WebResponse = myhttp.GetResponse()
                ' Get the stream containing content returned by the server.
                ' Open the stream using a StreamReader for easy access.
                Using reader As New StreamReader(MyResp.GetResponseStream())
                    ' Read the content.
                    myresponse = reader.ReadToEnd()
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
        Try
            ' The reply must be a JSON array of strings, one per key type. Only after it binds are
            ' the prices fetched, so a bad reply skips LoadPricedItems.
            Dim Decoded() As String = JsonConvert.DeserializeObject(Of String())(myresponse)
            'load the combobox here
            CheckedListBox1.DataSource = Decoded
            LoadPricedItems()
        Catch ex As Exception
            ' An exception message containing "GPS Coords not found" gets a short GPS warning. Any
            ' other failure shows the raw reply along with the message.
            If ex.Message.Contains("GPS Coords not found") Then
                MsgBox("BAD GPS SELECTION", MsgBoxStyle.Critical)
            Else
                MsgBox(myresponse & Environment.NewLine & ex.Message, MsgBoxStyle.Critical)
            End If
        End Try
        ' Switches to the Key Prices tab whether or not the lookup worked.
        Keyinfo.SelectTab(1)
    End Sub

    ''' <summary>
    ''' The caption set by refresh_GPS_Check is the only guard against searching without
    ''' coordinates.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles buttFind.Click
        If buttFind.Text = "No GPS" Then
            MessageBox.Show("Please Map this customer before continuing.")
            Exit Sub
        End If
        ' The old grid and selection are cleared first, so results from the previous vehicle never
        ' sit beside the new key types.
        DataGridView1.DataSource = Nothing
        DataGridView1.Rows.Clear()
        DataGridView1.Columns.Clear()
        CheckedListBox1.ClearSelected()
        LoadCblItems()
    End Sub
    ''' <summary>
    ''' Fills the result labels for the vehicle, then fetches every priced item for it into
    ''' CurrentPartsList.
    ''' </summary>
    Private Sub LoadPricedItems()
        Dim myresponse As String = ""
        Dim y As YearClass = vYear.SelectedItem
        Dim m As MakeClass = vMake.SelectedItem
        Dim mdl As ModelClass = vModel.SelectedItem
        Dim s As VendorClass = vVendor.SelectedItem

        Dim vYea As String = y.Year

        rMake.Text = m.Make
        rModel.Text = mdl.Model
        ' A year text longer than four characters keeps its last four as the year. For example,
        ' "2015-2018" has length 9, so Mid from position 6 gives "2018". Shorter text is converted
        ' whole, and non-numeric text makes CInt throw.
        rYear.Text = If(Len(vYea) > 4, CInt(Mid(vYea, Len(vYea) - 3, 4)), CInt(vYea))
        rVendor.Text = s.Vendor

        '=================================================================================
        'This used to be "rVehicle", it _was_ multi-part
        '=================================================================================
        Dim myhttp As WebRequest
        ' Same endpoint split and query as LoadCblItems, with type=1 added.
        If vVendor.SelectedIndex = 0 Then
            myhttp = WebRequest.Create(AKSKeytypeInfoURI & "?year=" & WebUtility.UrlEncode(y.Year) & "&make=" & WebUtility.UrlEncode(m.Make) & "&model=" & WebUtility.UrlEncode(mdl.Model) & "&prodID=" & WebUtility.UrlEncode(y.Id) & "&lat=" & WebUtility.UrlEncode(lat.Text) & "&lon=" & WebUtility.UrlEncode(lon.Text) & "&type=1")
        Else
            myhttp = WebRequest.Create(MwkKeytypeInfoURI & "?year=" & WebUtility.UrlEncode(y.Year) & "&make=" & WebUtility.UrlEncode(m.Make) & "&model=" & WebUtility.UrlEncode(mdl.Model) & "&lat=" & WebUtility.UrlEncode(lat.Text) & "&lon=" & WebUtility.UrlEncode(lon.Text) & "&type=1")
        End If
        'create the postData
        Dim postData As String = ""
        Dim byteArray = Encoding.UTF8.GetBytes(postData)

        myhttp.Method = "POST"
        myhttp.ContentType = "application/x-www-form-urlencoded"
        myhttp.ContentLength = byteArray.Length

        Try
            Using dataStream As Stream = myhttp.GetRequestStream
                dataStream.Write(byteArray, 0, byteArray.Length)
                dataStream.Close()
            End Using

            ' Get the response.
            Using MyResp As System.Net.WebResponse = myhttp.GetResponse()
                ' Get the stream containing content returned by the server.
                ' Open the stream using a StreamReader for easy access.
                Using reader As New StreamReader(MyResp.GetResponseStream())
                    ' Read the content.
                    myresponse = reader.ReadToEnd()
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try

        ' Replaces the previous list outright, so types checked later match only this vehicle's
        ' items.
        Dim Decoded As List(Of ItemListReturnJSON) = JsonConvert.DeserializeObject(Of List(Of ItemListReturnJSON))(myresponse)
        CurrentPartsList = Decoded
    End Sub
    Private Sub CheckedListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CheckedListBox1.SelectedIndexChanged
        ' Any failure here, such as no parts list, is reported and the grid is left as far as it
        ' got. An image that fails to download leaves its cell empty.
        Try

            ShowPartsList.Clear()

            ' With nothing checked, the handler returns after emptying ShowPartsList and leaves
            ' the grid as it was.
            If CheckedListBox1.CheckedItems.Count = 0 Then Exit Sub

            ' Every item except the one just selected is unchecked. This makes the list behave as
            ' single choice, so at most one type drives the grid.
            Dim i As Integer = CheckedListBox1.SelectedIndex
            For idx As Integer = 0 To CheckedListBox1.Items.Count - 1
                If idx <> i Then CheckedListBox1.SetItemChecked(idx, False)
            Next
            CheckedListBox1.Refresh()

            ' Matching is by plain string equality between the checked text and each item's TYPE.
            For Each y As String In CheckedListBox1.CheckedItems
                For Each z As ItemListReturnJSON In CurrentPartsList
                    If y = z.TYPE Then
                        ShowPartsList.Add(z)
                    End If
                Next
            Next

            DataGridView1.DataSource = Nothing
            DataGridView1.Rows.Clear()
            DataGridView1.Columns.Clear()


            ' IMAGEsrc comes first so it becomes column 0. The image loop reads the URL from
            ' there, and the column is hidden afterwards.
            Dim dt As New DataTable
            dt.Columns.Add("IMAGEsrc", GetType(String))
            dt.Columns.Add("SKU", GetType(String))
            dt.Columns.Add("PRICE", GetType(String))

            If ShowPartsList.Count > 0 Then
                For Each zz As ItemListReturnJSON In ShowPartsList
                    Dim dr As DataRow = dt.NewRow
                    With zz
                        dr("IMAGEsrc") = .IMAGEsrc
                        dr("SKU") = .SKU
                        dr("PRICE") = .PRICE
                    End With
                    dt.Rows.Add(dr)
                Next

                DataGridView1.DataSource = dt
                ' An unbound image column is added after the bound ones and filled by row below.
                Dim imageColumn As New DataGridViewImageColumn()
                imageColumn.ValueType = GetType(PictureBox)
                imageColumn.Width = 150
                Dim imageColumnIndex As Integer = DataGridView1.Columns.Add(imageColumn)
                DataGridView1.Columns(imageColumnIndex).Name = "Image"
                ' Each row's image is downloaded one at a time on the UI thread, so many rows
                ' delay the grid.
                For Each r As DataGridViewRow In DataGridView1.Rows
                    Dim imgStream As System.IO.Stream

                    Try
                        With r.Cells(0)
                            Using imgResp As WebResponse = WebRequest.Create(.Value).GetResponse
                                imgStream = imgResp.GetResponseStream
                                Using imgStream
                                    ' The 150x150 copy is a separate bitmap. That is why the
                                    ' source bitmap and the response stream can be disposed right
                                    ' after.
                                    Using srcBmp As New Bitmap(imgStream)
                                        r.Cells("Image").Value = New Bitmap(srcBmp, New Size(150, 150))
                                    End Using
                                End Using
                            End Using
                        End With
                    Catch
                        ' A missing or unreachable image leaves the cell empty.
                    End Try
                    ' Row height matches the 150-pixel thumbnail.
                    r.Height = 150
                Next

            End If


            If DataGridView1.Rows.Count > 0 Then
                ' Hides the URL column once rows exist. The image column shows the picture
                ' instead.
                DataGridView1.Columns(0).Visible = False
            End If

            DataGridView1.Update()
            DataGridView1.Refresh()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Copies SKU and price from the first selected row and the type from the first checked item.
    ''' For example, type "T", vendor "V", SKU "S" and price "9.99" give "T/V/S/$9.99 plus tax".
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        If DataGridView1.SelectedRows.Count > 0 Then
            rSku.Text = DataGridView1.SelectedRows(0).Cells("SKU").Value
            rPrice.Text = DataGridView1.SelectedRows(0).Cells("PRICE").Value
            rType.Text = If(CheckedListBox1.CheckedItems.Count > 0, CheckedListBox1.CheckedItems(0).ToString(), "")
            rAddInfo.Text = rType.Text & "/" & rVendor.Text & "/" & rSku.Text & "/$" & rPrice.Text & " plus tax"
        End If
    End Sub

    Private Sub buttLockPrice_Click(sender As Object, e As EventArgs) Handles buttLockPrice.Click
        ' Sends the shown values to the host, trimmed. The price text is turned into a Decimal by
        ' PRIRELOR.Currency.Cleand.
        RaiseEvent Details__Updated(rType.Text.Trim, rSku.Text.Trim, PRIRELOR.Currency.Cleand(rPrice.Text), rVendor.Text.Trim, rAddInfo.Text.Trim)
    End Sub

    ''' <summary>
    ''' Re-enables the whole control once both coordinates have more than one character. Neither
    ''' handler ever disables it.
    ''' </summary>
    Private Sub lat_TextChanged(sender As Object, e As EventArgs) Handles lat.TextChanged
        If Len(lat.Text) > 1 And Len(lon.Text) > 1 Then
            Me.Enabled = True
        End If
    End Sub
    Private Sub lon_TextChanged(sender As Object, e As EventArgs) Handles lon.TextChanged
        If Len(lat.Text) > 1 And Len(lon.Text) > 1 Then
            Me.Enabled = True
        End If
    End Sub

    Private Sub Vehicle_info_Click(sender As Object, e As EventArgs) Handles Vehicle_info.Click

    End Sub
End Class
