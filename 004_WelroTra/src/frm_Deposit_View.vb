' Shows one deposit or expense entry, lets the user edit it, confirm it and attach photos, and
' sends changes either to the server or back to the owner through events. A new entry (Auto_Num 0)
' is sent by Save as request 7017, and the form closes only when the reply arrives. An existing
' entry is never sent from here: Save raises Update_Entry and Confirm raises Confirmed_Deposit for
' the owner to handle. Server replies come through the shared WCF_Engine response event and are
' filtered by My_Page_ID, then moved to the UI thread. Attached images are kept in Img_List as a
' "*"-terminated list of GUIDs, shown in a grid whose hidden URL column feeds LoadImageFromUrl.
Imports WelroTra.PRIRELOR.Accounting
Imports WelroTra.PRIRELOR.Misc
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Core
Imports Janus.Windows.GridEX
Imports System.Drawing.Imaging
Imports System.Net
Imports WelroTra.PRIRELOR.Accounting.Deposit__Detail
Imports WelroTra.PRIRELOR.WCF_Engine

Public Class frm_Deposit_View

    ''' <summary>
    ''' Account the entry belongs to. Its pay period cycle decides which pay period control is
    ''' shown, it supplies the periods for the buttPP menu, and its AutoNum is sent with a new
    ''' entry.
    ''' </summary>
    Dim Selected_MA As PRIRELOR.Master_Account.Master_Account__Detail


#Region "Events"

    Dim is_Confirmable As Boolean

    ''' <summary>
    ''' Raised by the Confirm button for an existing entry only. newAction receives the entry's
    ''' Unconfirmed_ID, and the form closes straight after.
    ''' </summary>
    Public Event Confirmed_Deposit(ByVal DepositID As Long, ByVal DepositAmount As Decimal, ByVal NewComments As String, ByVal dtDeposit As DateTime, ByVal newAction As Integer, ByVal dtPP As Date)
    ''' <summary>
    ''' Raised by Save for an existing entry only when comments, amount, entry date or pay period
    ''' differ from the stored values.
    ''' </summary>
    Public Event Update_Entry(ByVal DepositID As Long, ByVal NewComments As String, ByVal NewAmt As Decimal, ByVal dtDeposit As DateTime, ByVal dtPP As Date)
    ''' <summary>
    ''' Raised after the server returns a positive id for a created entry, with that id already
    ''' stored in Auto_Num.
    ''' </summary>
    Public Event New_Entry(ByVal selected_deposit As Deposit__Detail)

#End Region

    Const FILE_TAG As String = "frm_Deposit_View"

    Dim Selected_Deposit As Deposit__Detail
    Dim Entry_Type As Integer, isNew As Boolean
    ''' <summary>
    ''' Sent with every request and compared in Connection_Response, so this instance handles only
    ''' replies to its own requests even though every open form hears the shared event.
    ''' </summary>
    Dim My_Page_ID As Long = Get_Special_ID()
    ''' <summary>
    ''' Each image address is this base, then the image GUID, then "&amp;cid=" and
    ''' Image_Storage.ICode.
    ''' </summary>
    Dim sURL As String = "https://images.example/pullimg.ashx?tf="
    ''' <summary>
    ''' Decides whether a new entry is saved with a deposit or an expense action type.
    ''' </summary>
    Dim is_Deposit As Boolean

    Sub New(targetDeposit As Deposit__Detail, isConfirmable As Boolean, isDeposit As Boolean, ByVal SelectedMA As PRIRELOR.Master_Account.Master_Account__Detail)

        ' This call is required by the designer.
        InitializeComponent()

        Selected_Deposit = targetDeposit
        is_Confirmable = isConfirmable

        'Set Default Font Properties
        setDefault_Font(Me)
        ' An Auto_Num of 0 means the entry is not yet on the server. This flag picks the branches
        ' in Save, Confirm and Add Image.
        isNew = targetDeposit.Auto_Num = 0
        is_Deposit = isDeposit
        Me.Selected_MA = SelectedMA

    End Sub

    Private Sub frm_Deposit_View_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' Action types other than the four deposit and expense ones keep the designer's captions.
        If Me.Selected_Deposit.Action_Type = PRIRELOR.Accounting.Deposit__Detail.Action_Types.Deposit Or Me.Selected_Deposit.Action_Type = Deposit__Detail.Action_Types.Deposit_Unconfirmed Then
            Me.Text = "Deposit"
            Me.Label1.Text = "Deposit Amount"
            Me.Label4.Text = "Deposit Date"
        ElseIf Me.Selected_Deposit.Action_Type = Deposit__Detail.Action_Types.Expense Or Me.Selected_Deposit.Action_Type = Deposit__Detail.Action_Types.Expense_UnConfirmed Then
            Me.Text = "Expense"
            Me.Label1.Text = "Expense Amount"
            Me.Label4.Text = "Date of Expense"
        End If

        ' The grid is built in code. The hidden URL column holds the address that a row click
        ' loads.
        Me.gxImgs.RootTable = New GridEXTable
        With Me.gxImgs.RootTable
            .Columns.Add("Attached Image")
            .Columns.Add("URL").Visible = False
        End With

        ' Shown as currency text ("c" format). Save and Confirm turn it back into a number through
        ' Currency.Cleand.
        Me.txtAmount.Text = Me.Selected_Deposit.Amount_Cash.ToString("c")
        Me.txtComments.Text = Me.Selected_Deposit.Comments
        Me.dtDeposit.Value = Me.Selected_Deposit.DateTime_Entered

        Me.ButtClose.Text = "Save"

        Me.dtPayPeriod.Value = Me.Selected_Deposit.Pay_Period
        ' With deposit-based cycles the pay period is picked as a date. Otherwise the date picker
        ' is hidden but still holds the value read on save, and buttPP picks a named period that
        ' writes into it.
        If Me.Selected_MA.Accounting__PP__Type = MasterAccount__PP_Cycle.DepositBased Then
            Me.buttPP.Visible = False
            Me.lblPP.Text = "Pay Period Date"
        Else
            Me.dtPayPeriod.Visible = False
            Me.lblPP.Text = "Pay Period"
            Me.buttPP.Text = Me.Selected_MA.PayPeriod_Title(Me.Selected_Deposit.Pay_Period)
        End If

        Dim durl As String = ""
        Dim workingCode As String = PRIRELOR.Image_Storage.ICode
        Dim imgCounter As Integer = 0

        Me.Refresh_Attached_Images()
        'quick only show current image
        If sGuid(Me.Selected_Deposit.Img_ID) <> Guid.Empty Then
            durl = Me.sURL & Me.Selected_Deposit.Img_ID & "&cid=" & PRIRELOR.Image_Storage.ICode
            imgCounter += 1
            Dim workingRow = Me.gxImgs.AddItem
            workingRow.BeginEdit()
            workingRow.Cells("Attached Image").Value = "Image " & imgCounter.ToString
            workingRow.Cells("URL").Value = durl
            workingRow.EndEdit()
        End If

        ' Opens on the first row's image, if any row exists.
        If Me.gxImgs.RowCount > 0 Then LoadImageFromUrl(pb, Me.gxImgs.GetRow(0).Cells("URL").Value)

        pb.Dock = DockStyle.Fill
        pb.SizeMode = PictureBoxSizeMode.Zoom

        ' A Confirmed_By value means the entry is already confirmed, so the Confirm button is
        ' locked.
        If Not String.IsNullOrEmpty(Selected_Deposit.Confirmed_By) Then
            Me.buttConfirm.Enabled = False
            Me.buttConfirm.Text = "Confirmed"
            If Not (Me.Selected_Deposit.Action_Type = Deposit__Detail.Action_Types.Expense Or Me.Selected_Deposit.Action_Type = Deposit__Detail.Action_Types.Expense_UnConfirmed) Then Me.Label1.Text = "Deposit Amount"
        End If

        ' Removed again in FormClosing. Without that, a closed form would keep receiving every
        ' server reply.
        AddHandler PRIRELOR.WCF_Engine.Req.Response, AddressOf Me.Connection_Response

    End Sub

#Region "Connection"

    ''' <summary>
    ''' Runs on the requester's thread. Only replies carrying this form's page id are passed on, and
    ''' Invoke moves them to the UI thread. Any exception from Invoke is discarded, so the reply is
    ''' dropped.
    ''' </summary>
    Private Sub Connection_Response(ByVal r As Request_Details)
        'Threaded by requester
        'Determines calling form by user and postcode(in recID)
        'Run On Another Thread
        If r.Page_ID = Me.My_Page_ID Then
            Try
                Me.Invoke(New PRIRELOR.WCF_Engine.Delegate__Response(AddressOf Me.Connection_Response__Action), r)
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub Connection_Response__Action(ByVal r As Request_Details)
        'Run on same thread
        Select Case r.header

            ' Reply to the create request sent by Save.
            Case 7015, 7017 'add of deposit
                ' A positive result is the new record id. Anything else re-enables Save so the
                ' user can try again.
                If r.Result_to_Long > 0 Then

                    Me.Selected_Deposit.Auto_Num = r.Result_to_Long
                    RaiseEvent New_Entry(Me.Selected_Deposit)
                    Me.Close()
                Else
                    Me.ButtClose.Enabled = True
                    MessageBox.Show("Failed to Create Deposit")

                End If

            ' Reply to the image link request from buttAddImage_Click. On success the local
            ' Img_List is only extended after the server accepts it.
            Case 7080 'Add Directive
                If r.Result_to_Boolean Then
                    'Add To current GXDirective
                    Me.Selected_Deposit.Img_List &= r.g(0).ToString & "*"

                    Me.Refresh_Attached_Images()
                    If sGuid(Me.Selected_Deposit.Img_ID) <> Guid.Empty Then
                        Dim storedNumber As Integer = Me.gxImgs.RowCount + 1
                        Dim workingRow = Me.gxImgs.AddItem
                        workingRow.BeginEdit()
                        workingRow.Cells("Attached Image").Value = "Image " & storedNumber.ToString
                        workingRow.Cells("URL").Value = Me.sURL & Me.Selected_Deposit.Img_ID & "&cid=" & PRIRELOR.Image_Storage.ICode
                        workingRow.EndEdit()
                    End If
                    ' Shows the first GUID in the reply, not the grid's first row.
                    LoadImageFromUrl(pb, Me.sURL & r.g(0).ToString & "&cid=" & PRIRELOR.Image_Storage.ICode)
                Else
                    MessageBox.Show("Failed to add Image", "Add Image")
                End If
                ' Re-enabled on both outcomes, because buttAddImage_Click disabled it before
                ' sending.
                Me.buttAddImage.Enabled = True

        End Select
    End Sub

#End Region



#Region "Pics"

    ''' <summary>
    ''' Rebuilds the grid from Img_List. For example "a*b*" with two valid GUIDs yields rows "Image
    ''' 1" and "Image 2". A piece that sGuid turns into Guid.Empty is skipped and uses no number.
    ''' The loop ends only when Cut has consumed dRemaining.
    ''' </summary>
    Private Sub Refresh_Attached_Images()

        Me.gxImgs.ClearItems()

        Dim dUrl As String
        Dim imgCounter As Integer
        Dim dRemaining As String = Me.Selected_Deposit.Img_List
        Dim dImg As Guid

        While Not String.IsNullOrEmpty(dRemaining)
            dImg = sGuid(Cut(dRemaining, "*"))

            If dImg <> Guid.Empty Then
                dUrl = Me.sURL & dImg.ToString & "&cid=" & PRIRELOR.Image_Storage.ICode
                imgCounter += 1
                Dim workingRow = Me.gxImgs.AddItem
                workingRow.BeginEdit()
                workingRow.Cells("Attached Image").Value = "Image " & imgCounter.ToString
                workingRow.Cells("URL").Value = dUrl
                workingRow.EndEdit()
            End If

        End While

        Me.gxImgs.AutoSizeColumns()

    End Sub
    ''' <summary>
    ''' Downloads the image, swaps it into the picture box, then rotates it from its metadata. Any
    ''' failure is logged and leaves the current picture in place. The grid is re-enabled
    ''' afterwards, pairing with gxImgs_MouseUp, but only when url is non-empty.
    ''' </summary>
    Public Sub LoadImageFromUrl(ByRef pb As System.Windows.Forms.PictureBox, ByVal url As String)

        If Not String.IsNullOrEmpty(url) Then

            Try
                'Get picture from web
                Dim oHttpWebRequest As HttpWebRequest = WebRequest.Create(url)
                Dim objImage As System.Drawing.Image
                Using oHttpWebResponse As HttpWebResponse = oHttpWebRequest.GetResponse()
                    ' The whole body is copied into memory before decoding, because GDI+ needs the
                    ' source stream to stay readable for the image's life, and the response is
                    ' closed by Using.
                    Dim ms As New System.IO.MemoryStream()
                    oHttpWebResponse.GetResponseStream().CopyTo(ms)
                    ' CopyTo leaves the position at the end, and FromStream must read from the
                    ' start.
                    ms.Position = 0
                    objImage = System.Drawing.Image.FromStream(ms)
                End Using

                ' The old image is disposed before replacing it, to release its GDI+ handle.
                If Not IsNothing(pb.Image) Then pb.Image.Dispose()
                pb.Image = objImage

                'Rotate Image if someone took it wrong
                Dim orientation As Short
                Dim rot As RotateFlipType
                rot = -1
                ' Property &H112 is the EXIF orientation tag: 1, 3, 6 and 8 map to none, 180, 90
                ' and 270 degrees, and the loop stops there. Values under &H5091 are also mapped,
                ' but the loop carries on, so a later &H112 can still override them.
                For Each item In objImage.PropertyItems
                    If item.Id = &H112 Then
                        orientation = BitConverter.ToInt16(item.Value, 0)
                        Select Case orientation
                            Case 1 : rot = RotateFlipType.RotateNoneFlipNone
                            Case 3 : rot = RotateFlipType.Rotate180FlipNone
                            Case 6 : rot = RotateFlipType.Rotate90FlipNone
                            Case 8 : rot = RotateFlipType.Rotate270FlipNone
                        End Select
                        Exit For 'exit for.
                    ElseIf item.Id = &H5091 Then
                        orientation = BitConverter.ToInt16(item.Value, 0)
                        Select Case orientation
                            Case 3 : rot = RotateFlipType.RotateNoneFlipNone
                            Case 17 : rot = RotateFlipType.Rotate90FlipNone
                            Case 9 : rot = RotateFlipType.RotateNoneFlipNone
                        End Select
                    ElseIf item.Id = &H5090 Then
                        orientation = BitConverter.ToInt16(item.Value, 0)
                    End If
                Next

                ' With no mapping found, including an orientation value outside the listed cases,
                ' the image is turned 270 degrees. For example, a photo with no property items
                ' ends up rotated.
                If rot = -1 Then rot = RotateFlipType.Rotate270FlipNone

                pb.Image.RotateFlip(rot)
            Catch ex As Exception
                PRIRELOR.Loggingx.Logger.Record(ex, "LoadImageFromUrl", FILE_TAG, True)
            End Try

            Me.gxImgs.Enabled = True
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Tries to create a deposit if not then tries to update
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub buttConfirm_Click(sender As Object, e As EventArgs) Handles buttConfirm.Click

        ' For a new entry, Confirm only flips the button. ButtClose_Click reads
        ' buttConfirm.Enabled to pick the confirmed or unconfirmed action type.
        If Me.isNew Then
            Me.buttConfirm.Enabled = False
            Me.buttConfirm.Text = "Confirmed"
        Else
            'confirm the listed deposit
            RaiseEvent Confirmed_Deposit(Me.Selected_Deposit.Auto_Num, Currency.Cleand(Me.txtAmount.Text.Trim), Me.txtComments.Text.Trim, Me.dtDeposit.Value, Me.Selected_Deposit.Unconfirmed_ID, Me.dtPayPeriod.Value)
            Me.Close()
        End If

    End Sub

    Private Sub ButtClose_Click(sender As Object, e As EventArgs) Handles ButtClose.Click

        ' A new entry is filled from the controls and sent as 7017 with the account number. Save
        ' stays disabled, and the form closes in Connection_Response__Action when the id comes
        ' back.
        If Me.isNew Then
            Me.Selected_Deposit.GMT_Stamp = Now.ToUniversalTime
            Me.Selected_Deposit.Comments = Me.txtComments.Text.Trim
            Me.Selected_Deposit.Amount_Cash = Currency.Cleand(Me.txtAmount.Text.Trim)
            Me.Selected_Deposit.DateTime_Entered = Me.dtDeposit.Value
            Me.Selected_Deposit.Entered_By = My_Settings.MeMe.ID
            Me.Selected_Deposit.Pay_Period = Me.dtPayPeriod.Value
            ' A new entry's images travel in Img_List, so Img_ID is sent empty.
            Me.Selected_Deposit.Img_ID = ""
            'temp stuff all deposits are confirmed
            Me.Selected_Deposit.Confirmed_On = Now

            If Not Me.buttConfirm.Enabled Then
                'its confirmed
                Me.Selected_Deposit.Confirmed_By = My_Settings.MeMe.ID
                If is_Deposit Then
                    Selected_Deposit.Action_Type = Deposit__Detail.Action_Types.Deposit
                Else
                    Selected_Deposit.Action_Type = Deposit__Detail.Action_Types.Expense
                End If
            Else
                'Its not confirmed
                Me.Selected_Deposit.Confirmed_By = ""
                If is_Deposit Then
                    Selected_Deposit.Action_Type = Deposit__Detail.Action_Types.Deposit_Unconfirmed
                Else
                    Selected_Deposit.Action_Type = Deposit__Detail.Action_Types.Expense_UnConfirmed
                End If
            End If
            WCF_Engine.SendData(7017, Sections.Accounting, 0, Me.My_Page_ID, {Me.Selected_Deposit.Compile}, {Me.Selected_MA.AutoNum})
            Me.ButtClose.Enabled = False
        Else
            'Its an update statement
            If Me.txtComments.Text <> Me.Selected_Deposit.Comments Or
                Not Currency.Cleand(Me.txtAmount.Text.Trim) = Me.Selected_Deposit.Amount_Cash Or
                Not Me.dtDeposit.Value = Me.Selected_Deposit.DateTime_Entered Or
                Not Me.dtPayPeriod.Value = Me.Selected_Deposit.Pay_Period Then

                'This is an update
                RaiseEvent Update_Entry(Me.Selected_Deposit.Auto_Num, Me.txtComments.Text.Trim, Currency.Cleand(Me.txtAmount.Text.Trim), Me.dtDeposit.Value, Me.dtPayPeriod.Value)

            End If

            ' Disposes the displayed image before closing. The new-entry path does not reach this
            ' line.
            If Not IsNothing(Me.pb.Image) Then Me.pb.Image.Dispose()
            Me.Close()

        End If

    End Sub

    Private Sub buttZoom_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' The Zoom item shows the picture at natural size (undocked, AutoSize). The Fill item fits it
    ''' to the panel with aspect kept.
    ''' </summary>
    Private Sub ZoomToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ZoomToolStripMenuItem1.Click
        Me.ZoomToolStripMenuItem1.Checked = True
        Me.FillToolStripMenuItem.Checked = False
        refresh_Settings()
    End Sub

    Private Sub FillToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FillToolStripMenuItem.Click
        Me.ZoomToolStripMenuItem1.Checked = False
        Me.FillToolStripMenuItem.Checked = True
        refresh_Settings()
    End Sub
    Private Sub refresh_Settings()
        If Me.ZoomToolStripMenuItem1.Checked Then
            pb.Dock = DockStyle.None
            pb.SizeMode = PictureBoxSizeMode.AutoSize
        Else
            pb.Dock = DockStyle.Fill
            pb.SizeMode = PictureBoxSizeMode.Zoom
        End If

    End Sub

    Private Sub gxImgs_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxImgs.FormattingRow

    End Sub

    ''' <summary>
    ''' Clears the current picture and disables the grid so no second click starts while the image
    ''' loads. LoadImageFromUrl re-enables it.
    ''' </summary>
    Private Sub gxImgs_MouseUp(sender As Object, e As MouseEventArgs) Handles gxImgs.MouseUp
        If Me.gxImgs.SelectedItems.Count = 0 Then Exit Sub

        If Not IsNothing(pb.Image) Then pb.Image.Dispose()
        pb.Image = Nothing
        Me.gxImgs.Enabled = False
        LoadImageFromUrl(pb, Me.gxImgs.SelectedItems(0).GetRow.Cells("URL").Value)

    End Sub

    Private Sub RotateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RotateToolStripMenuItem.Click
        If IsNothing(pb.Image) Then Exit Sub
        'Temp store image         
        Dim temp As System.Drawing.Bitmap = New Bitmap(pb.Image)
        temp.RotateFlip(RotateFlipType.Rotate90FlipNone)
        pb.Image.Dispose()
        pb.Image = temp 'Set the Flipped Image to PictureBox

        pb.Refresh()

    End Sub

    Private Sub RotateRightToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RotateRightToolStripMenuItem.Click
        If IsNothing(pb.Image) Then Exit Sub
        'Temp store image         
        Dim temp As System.Drawing.Bitmap = New Bitmap(pb.Image)
        ' Turns 270 degrees clockwise, which is 90 counter-clockwise, the opposite of the Rotate
        ' item.
        temp.RotateFlip(RotateFlipType.Rotate270FlipNone)
        pb.Image.Dispose()
        pb.Image = temp 'Set the Flipped Image to PictureBox

        pb.Refresh()
    End Sub

    ''' <summary>
    ''' Each add makes a new GUID, and Image_Storage.Update_Image stores the picture under it. A new
    ''' entry only extends its local list and shows the image. An existing entry sends 7080 with the
    ''' full extended list, the entry id and the GUID, and the list changes only when the reply
    ''' succeeds.
    ''' </summary>
    Private Sub buttAddImage_Click(sender As Object, e As EventArgs) Handles buttAddImage.Click

        'Creates new ID forces writability.
        Dim imgId As Guid = Guid.NewGuid

        ''''''''''' Try to push the picture to the 
        If Not PRIRELOR.Image_Storage.Update_Image(imgId) Then

            MessageBox.Show("Failed to Add Image", "Add Image")

        Else

            ''''''''''' Try to add the image 
            If Me.isNew Then
                'If not existing this will be added when Saved
                Me.Selected_Deposit.Img_List &= imgId.ToString & "*"
                Me.Refresh_Attached_Images()
                LoadImageFromUrl(pb, Me.sURL & imgId.ToString & "&cid=" & PRIRELOR.Image_Storage.ICode)

            Else
                'Add to existing link
                Me.buttAddImage.Enabled = False

                WCF_Engine.SendData(7080, WCF_Engine.Sections.Accounting, 0, Me.My_Page_ID, {Me.Selected_Deposit.Img_List & imgId.ToString & "*"}, {Me.Selected_Deposit.Auto_Num}, {imgId})

            End If
        End If

    End Sub

    Private Sub frm_Deposit_View_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        ' Must match the AddHandler in Load, or the closed form stays subscribed to the shared
        ' event.
        RemoveHandler PRIRELOR.WCF_Engine.Req.Response, AddressOf Me.Connection_Response

    End Sub

    Private Sub buttPP_Click(sender As Object, e As EventArgs) Handles buttPP.Click

    End Sub

    ''' <summary>
    ''' Rebuilds the menu on each click. History and future periods are grouped by start year under
    ''' this year, last year and the year before. Periods from other years are left out. The current
    ''' year's item is always added, even when empty, while the other two appear only if they hold
    ''' periods.
    ''' </summary>
    Private Sub buttPP_MouseUp(sender As Object, e As MouseEventArgs) Handles buttPP.MouseUp
        Dim buttPP_Context As New ContextMenu
        Dim mnu_year, mnu_lastYear, mnu_yearMinusOne As MenuItem

        mnu_year = New MenuItem(Now.Year) 'This year
        mnu_lastYear = New MenuItem(Now.Year - 1) ' last year
        mnu_yearMinusOne = New MenuItem(Now.Year - 2) ' Year Minus One

        For Each p In Me.Selected_MA.Pay_Periods__History
            If p.DT_Start.Year = Now.Year Then
                mnu_year.MenuItems.Add(p.Title, AddressOf Me.menu__Select_Pay_Period).Tag = p
            ElseIf p.DT_Start.Year = Now.Year - 1 Then
                mnu_lastYear.MenuItems.Add(p.Title, AddressOf Me.menu__Select_Pay_Period).Tag = p
            ElseIf p.DT_Start.Year = Now.Year - 2 Then
                mnu_yearMinusOne.MenuItems.Add(p.Title, AddressOf Me.menu__Select_Pay_Period).Tag = p
            End If
        Next
        For Each p In Me.Selected_MA.Pay_Periods__Future
            If p.DT_Start.Year = Now.Year Then
                mnu_year.MenuItems.Add(p.Title, AddressOf Me.menu__Select_Pay_Period).Tag = p
            ElseIf p.DT_Start.Year = Now.Year - 1 Then
                mnu_lastYear.MenuItems.Add(p.Title, AddressOf Me.menu__Select_Pay_Period).Tag = p
            ElseIf p.DT_Start.Year = Now.Year - 2 Then
                mnu_yearMinusOne.MenuItems.Add(p.Title, AddressOf Me.menu__Select_Pay_Period).Tag = p
            End If
        Next

        buttPP_Context.MenuItems.Add(mnu_year)
        If mnu_lastYear.MenuItems.Count > 0 Then buttPP_Context.MenuItems.Add(mnu_lastYear)
        If mnu_yearMinusOne.MenuItems.Count > 0 Then buttPP_Context.MenuItems.Add(mnu_yearMinusOne)
        buttPP_Context.Show(sender, e.Location)
    End Sub

    ''' <summary>
    ''' The period's start date goes into the hidden date picker, which is the value Save and
    ''' Confirm read. The button just shows the period's title.
    ''' </summary>
    Private Sub menu__Select_Pay_Period(sender As Object, e As EventArgs)

        Dim PP As Pay_Period__Detail = CType(sender.Tag, Pay_Period__Detail)
        Me.dtPayPeriod.Value = PP.DT_Start
        Me.buttPP.Text = PP.PP_Title

    End Sub

End Class
