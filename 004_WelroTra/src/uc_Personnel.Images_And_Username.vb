Partial Public Class uc_Personnel
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Lets the user pick an image file and turns it into a headshot 153 wide by 243 tall, either
    ''' as is or through Image_Crop. It then saves it as a JPEG with Save_This, uploads it under a
    ''' new GUID, records the file name, deletes the local copy and shows the uploaded image in
    ''' pbHead. Any step that fails or is cancelled ends the routine before Selected_Head_Image
    ''' changes.
    ''' </summary>
    Private Sub buttNewHeadshot_Click(sender As Object, e As EventArgs) Handles buttNewHeadshot.Click
        Dim ofd As OpenFileDialog
        Dim bm As Bitmap
        Dim name_img As String

        Dim fuid As Guid

        ofd = New OpenFileDialog
        ofd.Filter = "Image Files (*.jpg,*.gif,*.png,*.bmp)|*.jpg;*.gif;*.png;*.bmp"

        ' Any result other than Cancel goes on to read the file. The Finally below disposes the
        ' dialog on the later paths.
        If ofd.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            ofd.Dispose()
            Exit Sub
        End If

        Try
            name_img = ""
            bm = Bitmap.FromFile(ofd.FileName)

            Dim frm_Img As Image_Crop

            ' Only a bitmap of exactly 153 by 243 skips the crop form. Cancelling the crop form
            ' drops the image, and nothing is saved or uploaded.
            If bm.Width <> 153 Or bm.Height <> 243 Then
                frm_Img = New Image_Crop(bm, 243, 153)
                If frm_Img.ShowDialog = Windows.Forms.DialogResult.OK Then
                    name_img = Save_This(frm_Img.target_image)
                    bm.Dispose()
                    frm_Img.Dispose()
                    ' Save_This shows its own message and returns "" when the JPEG cannot be
                    ' written, so an empty name means there is nothing to upload.
                    If name_img = "" Then Exit Sub
                Else
                    bm.Dispose()
                    frm_Img.Dispose()
                    Exit Sub
                End If
            Else
                name_img = Save_This(bm)
                bm.Dispose()
                If name_img = "" Then Exit Sub
            End If

            ' Each upload gets a fresh GUID as its fid. The query also carries
            ' IDSS.Image_Storage.ICode and the person's MA_ID and Master_Location_New.
            fuid = Guid.NewGuid
            Try
                My.Computer.Network.UploadFile(name_img, "https://upload.example/uploadthis.aspx?cid=" & IDSS.Image_Storage.ICode & "&st=5&id1=" & Selected_Per.MA_ID.ToString & "&id2=" & Selected_Per.Master_Location_New & "&fid=" & fuid.ToString)
            Catch ex As System.Exception
                ' On a failed upload the local JPEG is removed and the routine exits, so the
                ' person's image name is left as it was.
                MessageBox.Show("Error uploading image, " & ex.Message)
                Try
                    My.Application.DoEvents()
                    IO.File.Delete(name_img)
                Catch ex2 As System.Exception
                End Try
                Exit Sub
            End Try

            ' Only the file name part of the local path is kept, for example "<number>.jpg". That
            ' name is later appended to the image server address to fetch the picture.
            Selected_Head_Image = IO.Path.GetFileName(name_img).Trim
            ' Setting the last-shown name equal to the new one tells Refresh_Images__Thread the
            ' image is already displayed, so it does not download it again.
            Selected_Head_Image__Last = Selected_Head_Image
            Changes_Made()

            Try
                My.Application.DoEvents()
                IO.File.Delete(name_img)
            Catch ex As System.Exception

            End Try
            ' This download runs on the UI thread. If it throws, the outer Catch shows its message
            ' after the new name has already been recorded and Changes_Made called.
            LoadImageFromUrl(pbHead, "https://images.example/img-open/" & Selected_Head_Image)
        Catch ex As System.Exception
            MessageBox.Show("Bad Image", "New Headshot")
        Finally
            ' This runs on every path inside the Try, including the early Exit Sub lines, so the
            ' dialog is always released.
            ofd.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Writes the bitmap as a JPEG into IDSS.Paths.Data under a name from Gen.Get_Special_ID_lng
    ''' and returns the full path. It returns "" when no JPEG encoder is found or the save throws,
    ''' and callers treat "" as failure.
    ''' </summary>
    Private Function Save_This(ByRef bm As Bitmap) As String
        Dim fname As String
        Dim cinf As Imaging.ImageCodecInfo
        Dim encoders() As Imaging.ImageCodecInfo
        Dim newegPram As Imaging.EncoderParameters

        fname = Gen.Get_Special_ID_lng().ToString & ".jpg"
        Try
            cinf = Nothing
            encoders = Imaging.ImageCodecInfo.GetImageEncoders
            ' The first installed encoder whose MIME type is image/jpeg is used. Passing Nothing
            ' as the parameters leaves quality and other settings at the encoder's defaults.
            For Each cinf In encoders
                If cinf.MimeType = "image/jpeg" Then
                    newegPram = Nothing
                    bm.Save(IDSS.Paths.Data & fname, cinf, newegPram)
                    Return IDSS.Paths.Data & fname
                End If
            Next

            Return ""
        Catch ex As System.Exception
            MessageBox.Show("Error saving image, " & ex.Message)
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Scales the whole source onto a new bitmap of fixed size: 153 by 243 when port is True, 243
    ''' by 153 otherwise. Aspect ratio is not kept. A 306 by 486 source is halved on each side,
    ''' while a 500 by 500 source is squeezed horizontally when port is True. The caller owns the
    ''' returned bitmap.
    ''' </summary>
    Private Function Resize_Img(ByRef bm As Bitmap, port As Boolean) As Bitmap
        Dim target_w As Integer
        Dim target_h As Integer
        Dim target As Bitmap
        Dim g As Graphics

        If port Then
            target_w = 153
            target_h = 243
        Else
            target_h = 153
            target_w = 243
        End If

        target = New Bitmap(target_w, target_h)
        g = Graphics.FromImage(target)
        g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
        g.DrawImage(bm, New Rectangle(0, 0, target_w, target_h), New Rectangle(0, 0, bm.Width, bm.Height), GraphicsUnit.Pixel)
        g.Dispose()

        Return target
    End Function

    ''' <summary>
    ''' Does the same as buttNewHeadshot_Click with the size swapped to 243 wide by 153 tall. The
    ''' result goes to Selected_Veh_Image and pbVeh.
    ''' </summary>
    Private Sub buttNewVeh_Click(sender As Object, e As EventArgs) Handles buttNewVeh.Click
        Dim ofd As OpenFileDialog
        Dim bm As Bitmap
        Dim name_img As String
        Dim fuid As Guid

        ofd = New OpenFileDialog
        ofd.Filter = "Image Files (*.jpg,*.gif,*.png,*.bmp)|*.jpg;*.gif;*.png;*.bmp"

        ' A Cancel here exits before the Try, so no file is read.
        If ofd.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Try
            name_img = ""
            bm = Bitmap.FromFile(ofd.FileName)

            If bm.Width <> 243 Or bm.Height <> 153 Then
                Dim frm_Img As Image_Crop
                frm_Img = New Image_Crop(bm, 153, 243)
                If frm_Img.ShowDialog = Windows.Forms.DialogResult.OK Then
                    name_img = Save_This(frm_Img.target_image)
                    bm.Dispose()
                    frm_Img.Dispose()
                    If name_img = "" Then Exit Sub
                Else
                    bm.Dispose()
                    frm_Img.Dispose()
                    Exit Sub
                End If
            Else
                name_img = Save_This(bm)
                bm.Dispose()
                If name_img = "" Then Exit Sub
            End If

            Try
                fuid = Guid.NewGuid
                My.Computer.Network.UploadFile(name_img, "https://upload.example/uploadthis.aspx?cid=" & IDSS.Image_Storage.ICode & "&st=5&id1=" & Selected_Per.MA_ID.ToString & "&id2=" & Selected_Per.Master_Location_New & "&fid=" & fuid.ToString)
            Catch ex As System.Exception
                MessageBox.Show("Error uploading image, " & ex.Message)
                Try
                    My.Application.DoEvents()
                    IO.File.Delete(name_img)
                Catch ex2 As System.Exception
                End Try
                Exit Sub
            End Try

            ' As with the headshot, recording the name in both fields stops the background refresh
            ' from downloading this image again.
            Selected_Veh_Image = IO.Path.GetFileName(name_img).Trim
            Selected_Veh_Image__Last = Selected_Veh_Image
            Changes_Made()

            Try
                My.Application.DoEvents()
                IO.File.Delete(name_img)
            Catch ex As System.Exception

            End Try
            LoadImageFromUrl(pbVeh, "https://images.example/img-open/" & Selected_Veh_Image)
        Catch ex As System.Exception
            MessageBox.Show("Bad Image", "New Vehicle Image")
        End Try
    End Sub

    Private Sub tpPics_Click(sender As Object, e As EventArgs) Handles tpPics.Click

    End Sub

    ''' <summary>
    ''' Refresh_Images is called on every tab change but does its work only when tpPics is the tab
    ''' showing. Skill sets are filled whenever their tab becomes current.
    ''' </summary>
    Private Sub tbPersonnel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tbPersonnel.SelectedIndexChanged
        Refresh_Images()
        Select Case tbPersonnel.SelectedTab.Name
            Case "tpSkillSets"
                uc_SkillSets.Fill_Screen()
        End Select
    End Sub
    ''' <summary>
    ''' Both picture boxes are disabled first and are enabled again only by Refresh_Images__Finished
    ''' at the end of a background run. An early exit below leaves them disabled until a later run
    ''' completes.
    ''' </summary>
    Private Sub Refresh_Images()
        pbHead.Enabled = False
        pbVeh.Enabled = False

        ' Refresh_Images__Running allows one fetch thread at a time. It is set just before the
        ' thread starts and cleared on the UI thread in Refresh_Images__Finished.
        If Refresh_Images__Running Then Exit Sub
        If tpPics.Name <> tbPersonnel.SelectedTab.Name Then Exit Sub
        If IsNothing(Selected_Per) Then Exit Sub

        ' When the name has changed, buttOrderCard follows whether a headshot name exists. When it
        ' has not changed, a non-empty name enables the button and an empty one leaves the button
        ' as it is.
        If Selected_Head_Image <> Selected_Head_Image__Last Then
            If String.IsNullOrEmpty(Selected_Head_Image) Then
                buttOrderCard.Enabled = False
            Else
                buttOrderCard.Enabled = True
            End If
        Else
            If Not String.IsNullOrEmpty(Selected_Head_Image) Then
                buttOrderCard.Enabled = True
            End If
        End If
        If Selected_Veh_Image <> Selected_Veh_Image__Last Then

        End If

        ' The flag is raised before Start, so a tab change that arrives while the thread runs
        ' returns at the check above.
        Refresh_Images__Running = True
        Dim thr As System.Threading.Thread
        thr = New System.Threading.Thread(AddressOf Refresh_Images__Thread)
        thr.Start()
    End Sub
    ''' <summary>
    ''' Runs on a worker thread. For each picture, a name that differs from the last shown one is
    ''' recorded and fetched; an empty name fetches the placeholder image instead. A name that has
    ''' not changed triggers a placeholder fetch only when the box holds no image.
    ''' </summary>
    Private Sub Refresh_Images__Thread()
        If Selected_Head_Image <> Selected_Head_Image__Last Then
            ' The last-shown name is updated before the download. If the download fails, the box
            ' is set to Nothing, so the next refresh with the same name falls into the Else branch
            ' and loads the placeholder.
            Selected_Head_Image__Last = Selected_Head_Image
            If String.IsNullOrEmpty(Selected_Head_Image) Then
                Refresh_Images__Fetch("https://images.example/img-open/noimg_head2.png", True)
            Else
                Refresh_Images__Fetch("https://images.example/img-open/" & Selected_Head_Image, True)
            End If
        Else
            If IsNothing(pbHead.Image) Then
                Refresh_Images__Fetch("https://images.example/img-open/noimg_head2.png", True)
            End If
        End If

        If Selected_Veh_Image <> Selected_Veh_Image__Last Then
            Selected_Veh_Image__Last = Selected_Veh_Image
            If String.IsNullOrEmpty(Selected_Veh_Image) Then
                Refresh_Images__Fetch("https://images.example/img-open/noimg_veh2.png", False)
            Else
                Refresh_Images__Fetch("https://images.example/img-open/" & Selected_Veh_Image, False)
            End If
        Else
            If IsNothing(pbVeh.Image) Then
                Refresh_Images__Fetch("https://images.example/img-open/noimg_veh2.png", False)
            End If
        End If

        Try
            ' Refresh_Images__Finished must run on the UI thread because it clears the running
            ' flag and enables controls. An Invoke failure, for example on a closed control, is
            ' ignored and leaves the flag set.
            Me.Invoke(New MethodInvoker(AddressOf Refresh_Images__Finished))
        Catch ex As System.Exception

        End Try
    End Sub
    ''' <summary>
    ''' Downloads and decodes the image on the worker thread. The response is closed even when
    ''' decoding throws. The result goes to Refresh_Images__Head or Refresh_Images__Veh through
    ''' Invoke, because picture boxes may only be changed on the UI thread.
    ''' </summary>
    Private Sub Refresh_Images__Fetch(url As String, head As Boolean)
        Dim myRequest As System.Net.HttpWebRequest
        Dim myResponse As System.Net.HttpWebResponse
        Dim newImage As Image = Nothing

        ' A failed download or decode leaves newImage empty, so the box is emptied.
        Try
            myRequest = System.Net.HttpWebRequest.Create(url)
            myResponse = myRequest.GetResponse()
            Try
                newImage = Image.FromStream(myResponse.GetResponseStream())
            Finally
                myResponse.Close()
            End Try
        Catch ex As System.Exception

        End Try
        Try
            If head Then
                Me.Invoke(New Refresh_Images__Result(AddressOf Refresh_Images__Head), New Object() {newImage})
            Else
                Me.Invoke(New Refresh_Images__Result(AddressOf Refresh_Images__Veh), New Object() {newImage})
            End If
        Catch ex As System.Exception

        End Try
    End Sub
    Private Sub Refresh_Images__Finished()
        Refresh_Images__Running = False

        pbHead.Enabled = True
        pbVeh.Enabled = True
    End Sub

    ''' <summary>
    ''' Downloads synchronously on the calling thread. Request and decode errors propagate to the
    ''' caller, and the response is closed before any decode error leaves. The ByRef parameter is
    ''' only read, never reassigned.
    ''' </summary>
    Public Sub LoadImageFromUrl(ByRef pb As PictureBox, ByVal url As String)

        Dim myRequest As System.Net.HttpWebRequest
        Dim myResponse As System.Net.HttpWebResponse
        Dim newImage As Image

        myRequest = System.Net.HttpWebRequest.Create(url)
        myResponse = myRequest.GetResponse()
        Try
            newImage = Image.FromStream(myResponse.GetResponseStream())
        Finally
            myResponse.Close()
        End Try

        pb.Image = newImage

    End Sub
    Public Sub Refresh_Images__Head(img As Image)
        pbHead.Image = img
    End Sub
    Public Sub Refresh_Images__Veh(img As Image)
        pbVeh.Image = img
    End Sub
    ''' <summary>
    ''' Collects the ID card details through four prompts, each prefilled and each cancelling on
    ''' blank input. After a Yes confirmation it sends them as one "%wAR"-delimited message.
    ''' Display_Name "first middle last" prefills "first" and "middle last".
    ''' </summary>
    Private Sub buttOrderCard_Click(sender As Object, e As EventArgs) Handles buttOrderCard.Click
        Dim frst As String
        Dim lst As String
        Dim tcode As String
        Dim title As String
        Dim tmp As String

        frst = ""
        ' Trim is applied only for the Contains test, not for IndexOf. A Display_Name with a
        ' leading space therefore yields an empty first-name default and the whole name as the
        ' last-name default.
        If Selected_Per.Display_Name.Trim.Contains(" ") Then
            frst = Selected_Per.Display_Name.Substring(0, Selected_Per.Display_Name.IndexOf(" ")).Trim
        End If
        frst = InputBox("ID Card information:  First Name", "Order Card", frst).Trim
        If frst = "" Then Exit Sub

        lst = ""
        If Selected_Per.Display_Name.Trim.Contains(" ") Then
            lst = Selected_Per.Display_Name.Substring(Selected_Per.Display_Name.IndexOf(" ")).Trim
        End If
        lst = InputBox("ID Card information:  Last Name", "Order Card", lst).Trim
        If lst = "" Then Exit Sub

        tcode = InputBox("ID Card information:  Tech ID", "Order Card", Selected_Per.Displayed_ID).Trim
        If tcode = "" Then Exit Sub
        title = InputBox("ID Card information:  Position", "Order Card", Me.cmbTitle.Text).Trim
        If title = "" Then Exit Sub

        tmp = "Is the following information correct?  Pressing yes will submit your request." & vbNewLine & vbNewLine & _
            "First: " & frst & vbNewLine & _
            "Last: " & lst & vbNewLine & _
            "Tech ID: " & tcode & vbNewLine & _
            "Position: " & title & vbNewLine & _
            "Location: " & Selected_Per.Master_Location & vbNewLine & vbNewLine
        ' Only Yes submits; No and Cancel both abandon the order.
        If MessageBox.Show(tmp, "Order Card", MessageBoxButtons.YesNoCancel) <> Windows.Forms.DialogResult.Yes Then Exit Sub

        buttOrderCard.Enabled = False
        ' Every field is followed by "%wAR", so a field that itself contains "%wAR" would shift
        ' all later fields. The last field is the image address built from URL_Tech.
        TCP_Con.Send_Data("10210" & frst & "%wAR" & lst & "%wAR" & tcode & "%wAR" & title & "%wAR" & Selected_Per.Master_Location & "%wARhttps://images.example/img-open/" & Selected_Per.URL_Tech & "%wAR")
    End Sub
    ''' <summary>
    ''' When GPS is enabled the device text box is locked, and it is editable only while the box is
    ''' unchecked.
    ''' </summary>
    Private Sub cbGPS_Enable_CheckedChanged(sender As Object, e As EventArgs) Handles cbGPS_Enable.CheckedChanged
        If cbGPS_Enable.Checked Then
            txtGPS_Device.Enabled = False
        Else
            txtGPS_Device.Enabled = True
        End If
    End Sub
    Private Sub cbGPS_Enable_Click(sender As Object, e As EventArgs) Handles cbGPS_Enable.Click

    End Sub

    ''' <summary>
    ''' Loads a person by ID into Selected_Per and fills the screen on the given tab, without going
    ''' through the list selection handler.
    ''' </summary>
    Public Sub Load_This_Person(perid As String, target_Tab As Integer)
        Selected_Per = IDSS.Personnel.Mgr.Get_Per(perid)
        Fill_Screen(target_Tab)
    End Sub

    ''' <summary>
    ''' Collects the ID column of every row in lvPersonnel, not only the checked ones. The array is
    ''' passed to Strip_Location__Thread on a new thread, so the worker never reads the ListView
    ''' itself.
    ''' </summary>
    Private Sub buttStrip_Click(sender As Object, e As EventArgs) Handles buttStrip.Click
        Dim thr As System.Threading.Thread
        Dim plocs As System.Collections.Generic.List(Of String)

        Dim it As ListViewItem

        plocs = New System.Collections.Generic.List(Of String)

        For Each it In lvPersonnel.Items
            plocs.Add(it.SubItems(1).Text)
        Next

        thr = New System.Threading.Thread(New System.Threading.ParameterizedThreadStart(AddressOf Strip_Location__Thread))
        thr.Start(plocs.ToArray)
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim tmp As String
        tmp = ""
        ' Location index 0 is skipped. A name qualifies if it contains "." or the digit "0"
        ' anywhere, and matches are copied one per line.
        For i = 1 To Locs.Location.GetUpperBound(0)
            If Locs.Location(i).Loc_Name.Contains(".") Or Locs.Location(i).Loc_Name.Contains("0") Then
                tmp &= Locs.Location(i).Loc_Name & vbNewLine
            End If
        Next
        ' Clipboard.SetText rejects an empty string, so nothing is copied when no location
        ' qualifies.
        If tmp <> "" Then Clipboard.SetText(tmp)
    End Sub

    Private Sub cbMainCenters_CheckedChanged(sender As Object, e As EventArgs) Handles cbMainCenters.CheckedChanged
        Refresh_Personnel_List()
    End Sub

    Private Sub buttHelpPulsarMobile_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles buttHelpPulsarMobile.MouseDown
        ' Here the left button sets the second frm_Discussion_WebView argument, the opposite of
        ' buttHelp_MouseDown, where the right button sets it.
        Dim LeftButton As Boolean = (e.Button = System.Windows.Forms.MouseButtons.Left)
        Dim ucD As New frm_Discussion_WebView("http://support.example/personnel/mobile.htm", LeftButton, False)
        ucD.Visible = True
    End Sub
    Private Sub buttAllowedDevices_Click(sender As Object, e As EventArgs) Handles buttAllowedDevices.Click
        Dim p As New frm_Personnel__Devices(Selected_Per.ID, Selected_Per.Display_Name)
        p.Visible = True
        p.BringToFront()
    End Sub

    ''' <summary>
    ''' Reacts only to user picks, tested through Focused, so filling the combo from code changes
    ''' nothing. It stores the AutoNum of the pricing group whose MA_ID and Title match, or 0 when
    ''' none matches or no MA is selected, and then refreshes the digital invoice label.
    ''' </summary>
    Private Sub cmbApp__Pricing_Group_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbApp__Pricing_Group.SelectedIndexChanged
        If cmbApp__Pricing_Group.Focused Then
            If Not IsNothing(Selected_MA) Then
                Changes_Made()

                For Each p In IDSS.Pricing.Pricing_Groups
                    If p.MA_ID = Selected_MA.AutoNum Then
                        If p.Title = cmbApp__Pricing_Group.Text Then
                            txtApp__Pricing_Group.Text = p.AutoNum
                            Refresh_App_Digital_Check()
                            Exit Sub
                        End If
                    End If
                Next
            End If
            ' The integer 0 is converted implicitly to the text "0".
            txtApp__Pricing_Group.Text = 0
            Refresh_App_Digital_Check()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same matching and fallback to 0 as the pricing group handler, against
    ''' IDSS.Vehicles.Vehicle_List.
    ''' </summary>
    Private Sub cmbApp__Vehicle_Group_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbApp__Vehicle_Group.SelectedIndexChanged
        If cmbApp__Vehicle_Group.Focused Then
            If Not IsNothing(Selected_MA) Then
                Changes_Made()

                For Each p In IDSS.Vehicles.Vehicle_List
                    If p.MA_ID = Selected_MA.AutoNum Then
                        If p.Title = cmbApp__Vehicle_Group.Text Then
                            txtApp__Vehicle_Group.Text = p.AutoNum
                            Refresh_App_Digital_Check()
                            Exit Sub
                        End If
                    End If
                Next

            End If
            txtApp__Vehicle_Group.Text = 0
            Refresh_App_Digital_Check()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same matching and fallback to 0 as the pricing group handler, against the invoice
    ''' book list. The result goes to txtApp__Invoice_Group.
    ''' </summary>
    Private Sub cmbApp__Invoicing_Book_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbApp__Invoicing_Book.SelectedIndexChanged
        If cmbApp__Invoicing_Book.Focused Then
            If Not IsNothing(Selected_MA) Then
                Changes_Made()

                For Each p In IDSS.EI.Invoice_Books.Invoice_Book_List
                    If p.MA_ID = Selected_MA.AutoNum Then
                        If p.Title = cmbApp__Invoicing_Book.Text Then
                            txtApp__Invoice_Group.Text = p.AutoNum
                            Refresh_App_Digital_Check()
                            Exit Sub
                        End If
                    End If
                Next

            End If
            txtApp__Invoice_Group.Text = 0
            Refresh_App_Digital_Check()
        End If
    End Sub

    ''' <summary>
    ''' Runs when focus leaves the box; non-empty text is replaced with the result of sLong, and
    ''' empty text is kept as it is.
    ''' </summary>
    Private Sub txtGPS_Device_Leave(sender As Object, e As EventArgs) Handles txtGPS_Device.Leave
        If Not String.IsNullOrEmpty(txtGPS_Device.Text) Then
            txtGPS_Device.Text = sLong(txtGPS_Device.Text)
        End If
    End Sub

    ''' <summary>
    ''' The button stays disabled until the reply handling re-enables it. The request carries the
    ''' person's UID, Emp_ID, MA_ID and Master_Location_New.
    ''' </summary>
    Private Sub Username__Fetch()
        buttFetchUser.Enabled = False
        IDSS.WCF_Engine.Send_Data__Phaseout(IDSS.WCF_Actions.Authentication__Fetch, Selected_Per.UID.ToString, "", Selected_Per.Emp_ID, Selected_Per.MA_ID, Selected_Per.Master_Location_New, 0, IDSS.WCF_Engine.Sections.Personnel, My_ID)
    End Sub
    Private Sub Username__Change()
        Dim username As String
        Dim encryptor As IDSS.Encryption.TripleDes
        Dim merge As String
        Dim enc As String

        username = InputBox("Enter new username", "Change Username", "").Trim
        If String.IsNullOrEmpty(username) Then Exit Sub
        If MessageBox.Show("Continue changing the username to " & username & "?", "Change Username", MessageBoxButtons.YesNoCancel) <> Windows.Forms.DialogResult.Yes Then Exit Sub

        encryptor = New IDSS.Encryption.TripleDes(My.Settings.TripleDES_Key)
        ' The username sits between two Generate_Fluff(21) values, separated by "*", before
        ' encryption. The cipher text is then base64 encoded by Encrypt_B64.
        merge = IDSS.Encryption.Misc.Generate_Fluff(21) & "*" & username & "*" & IDSS.Encryption.Misc.Generate_Fluff(21)
        enc = encryptor.Encrypt_B64(merge)

        buttFetchUser.Enabled = False
        IDSS.WCF_Engine.Send_Data__Phaseout(IDSS.WCF_Actions.Authentication__Update_Username, enc, Selected_Per.UID.ToString, Selected_Per.Emp_ID, Selected_Per.MA_ID, Selected_Per.Master_Location_New, 0, IDSS.WCF_Engine.Sections.Personnel, My_ID)
    End Sub
    ''' <summary>
    ''' With no_prompt True the confirmation is skipped. It sends the same update as
    ''' Username__Change with an empty name between the separators.
    ''' </summary>
    Private Sub Username__Clear(no_prompt As Boolean)
        Dim encryptor As IDSS.Encryption.TripleDes
        Dim merge As String
        Dim enc As String

        If Not no_prompt Then
            If MessageBox.Show("Continue clearing the username to nothing?  This user will not be able to login.", "Clear Username", MessageBoxButtons.YesNoCancel) <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
        End If

        enc = ""

        encryptor = New IDSS.Encryption.TripleDes(My.Settings.TripleDES_Key)
        merge = IDSS.Encryption.Misc.Generate_Fluff(21) & "*" & "" & "*" & IDSS.Encryption.Misc.Generate_Fluff(21)
        enc = encryptor.Encrypt_B64(merge)

        buttFetchUser.Enabled = False
        IDSS.WCF_Engine.Send_Data__Phaseout(IDSS.WCF_Actions.Authentication__Update_Username, enc, Selected_Per.UID.ToString, Selected_Per.Emp_ID, Selected_Per.MA_ID, Selected_Per.Master_Location_New, 0, IDSS.WCF_Engine.Sections.Personnel, My_ID)
    End Sub
    ''' <summary>
    ''' Always asks for confirmation first; this is the version the button menu calls.
    ''' </summary>
    Private Sub Username__Clear()
        Dim encryptor As IDSS.Encryption.TripleDes
        Dim merge As String
        Dim enc As String

        If MessageBox.Show("Continue clearing the username to nothing?  This user will not be able to login.", "Clear Username", MessageBoxButtons.YesNoCancel) <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

        enc = ""

        encryptor = New IDSS.Encryption.TripleDes(My.Settings.TripleDES_Key)
        merge = IDSS.Encryption.Misc.Generate_Fluff(21) & "*" & "" & "*" & IDSS.Encryption.Misc.Generate_Fluff(21)
        enc = encryptor.Encrypt_B64(merge)

        buttFetchUser.Enabled = False
        IDSS.WCF_Engine.Send_Data__Phaseout(IDSS.WCF_Actions.Authentication__Update_Username, enc, Selected_Per.UID.ToString, Selected_Per.Emp_ID, Selected_Per.MA_ID, Selected_Per.Master_Location_New, 0, IDSS.WCF_Engine.Sections.Personnel, My_ID)
    End Sub
    Private Sub buttFetchUser_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles buttFetchUser.MouseDown
        ' The menu appears only for users with the Personnel_Passwords access level or job title
        ' 100. Or evaluates both checks.
        If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Personnel_Passwords) Or My_Settings.MeMe.JobTitle = 100 Then
            Dim mnu As New ContextMenu
            mnu.MenuItems.Add("Fetch Username", Sub() Username__Fetch())
            mnu.MenuItems.Add("Set/Change Username", Sub() Username__Change())
            mnu.MenuItems.Add("Clear Username", Sub() Username__Clear())
            ' The menu opens at the click point, in the button's own coordinates.
            mnu.Show(CType(sender, Control), e.Location)
        End If
    End Sub

    Private Sub buttResetPassword_Click(sender As Object, e As EventArgs) Handles buttResetPassword.Click
        Dim frm As frm_Password
        Dim np As String
        Dim encryptor As IDSS.Encryption.TripleDes
        Dim merge As String
        Dim enc As String

        'This should not be located here.  All levels of passwords should be handled by the Super UID
        'IE, administrators, resets passwords for dispatchers
        If Selected_Per Is Nothing Then Exit Sub

        ' Uses the same access rule as the username menu. The new password is wrapped and
        ' encrypted exactly as a username is and sent as Authentication__Update_Password.
        If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Personnel_Passwords) Or My_Settings.MeMe.JobTitle = 100 Then
            frm = New frm_Password
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                np = frm.txtPassword.Text.Trim
                frm.Dispose()
                ' A blank password sends nothing and leaves the reset button enabled.
                If np = "" Then
                Else
                    buttResetPassword.Enabled = False

                    encryptor = New IDSS.Encryption.TripleDes(My.Settings.TripleDES_Key)
                    merge = IDSS.Encryption.Misc.Generate_Fluff(21) & "*" & np & "*" & IDSS.Encryption.Misc.Generate_Fluff(21)
                    enc = encryptor.Encrypt_B64(merge)

                    IDSS.WCF_Engine.Send_Data__Phaseout(IDSS.WCF_Actions.Authentication__Update_Password, enc, Selected_Per.UID.ToString, Selected_Per.Emp_ID, Selected_Per.MA_ID, Selected_Per.Master_Location_New, 0, IDSS.WCF_Engine.Sections.Personnel, My_ID)
                End If
            End If
        End If
    End Sub
    Private Sub cmbMA_Storage_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbStorage_MA.SelectedIndexChanged
        ' Sender is typed Object, so Focused is looked up at run time. The search runs only when
        ' the user picks an entry, not when code sets the selection.
        If sender.Focused <> False Then Storage__Search()
    End Sub

End Class
