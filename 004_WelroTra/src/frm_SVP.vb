' Lets the user browse, filter and edit the SVP entries held in the shared SVP_OLD array for one
' location at a time, and sends add, update, delete and list-replace requests to the server
' through TCP_Con. The location picked in cmbLocation sets Selected_Loc and rebuilds the list.
' Each row keeps its SVP_OLD index in column 7, which the selection, editor and bulk-delete code
' read back. Server answers come in through the public SVP_Arrived and SVP_Errored, which also
' release the background thread that adds the built-in default entries one at a time.
Imports System.Threading
Public Class frm_SVP

    ''' <summary>
    ''' These flags are shared with the default-add thread. The thread clears defaultadd_continue
    ''' and polls it, and SVP_Arrived or SVP_Errored set it. defaultadd_inprogress hides the
    ''' per-item message boxes during a default run, defaultadd_stop ends the run without an error,
    ''' and defaultadd_error carries the message the finish step shows.
    ''' </summary>
    Private defaultadd_continue As Boolean = False
    Private defaultadd_inprogress As Boolean = False
    Private defaultadd_stop As Boolean = False
    Private defaultadd_error As String = ""

    ''' <summary>
    ''' Selected_Loc indexes Locs.Location from 1, with 0 meaning no matching location. Selected_SVP
    ''' indexes SVP_OLD, with 0 meaning nothing is selected, so Update and Delete do nothing.
    ''' </summary>
    Private Selected_Loc As Integer
    Private Selected_SVP As Integer

    Private my_ID As Byte

#Region "Form Ops"


    Public Sub New(ByVal bMy_id As Byte)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The id is kept only so that this form's form_shell_ID slot can be reset to 0 when the
        ' form is disposed.
        my_ID = bMy_id
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub frm_SVP_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        form_shell_ID(my_ID) = 0
    End Sub

    Private Sub frm_SVP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.icon_settings


        'Locations
        'populate the location combo box
        Dim l As Integer
        ' cmbLocation picks the location being viewed, and cmbLocs picks the target location for
        ' the replace-list command.
        For l = 1 To UBound(Locs.Location)
            cmbLocation.Items.Add(Locs.Location(l).Loc_Name)
            cmbLocs.Items.Add(Locs.Location(l).Loc_Name)
        Next

        'Make
        cmbMake.Items.Add("")
        ' The leading empty item in each filter combo means no filter, which matches the "" tests
        ' in Refresh_SVP.
        cmbFilterMake.Items.Add("")
        cmbFilterModel.Items.Add("")
        Dim mak__detail As IDSS.MM.Make__Detail
        For Each mak__detail In IDSS.MM.Mgr.Make_List
            cmbMake.Items.Add(mak__detail.Name)
            cmbFilterMake.Items.Add(mak__detail.Name)
        Next

        'Models
        cmbModel.Items.Add("")
        ' Models with blank names are skipped, so the model combos list only named models after
        ' their empty first item.
        For l = 1 To UBound(IDSS.MM.Mgr.CarModel)
            If IDSS.MM.Mgr.CarModel(l).Name <> "" Then
                cmbModel.Items.Add(IDSS.MM.Mgr.CarModel(l).Name)
                cmbFilterModel.Items.Add(IDSS.MM.Mgr.CarModel(l).Name)
            End If
        Next

        'set the selected location to the first location
        cmbLocation.Text = Locs.Location(1).Loc_Name


        'years
        cmbFromYear.Items.Add(0)
        ' From-year starts with 0 and to-year ends with 9999, the open-ended bounds the Clear
        ' button restores. The range in between runs from 1950 to four years past the current
        ' year.
        For l = 1950 To Now.Year + 4
            cmbFromYear.Items.Add(l)
            cmbToYear.Items.Add(l)
        Next
        cmbToYear.Items.Add(9999)

    End Sub

    Private Sub frm_SVP_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Keeps the list 71 pixels shorter than the form as it resizes.
        lvSVP.Height = Me.Height - 71
    End Sub

#End Region



    Private Sub cmbLocation_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLocation.SelectedIndexChanged
        Dim l As Integer

        'get the selected locations index
        For l = 1 To UBound(Locs.Location)
            ' The first location with a matching name wins, so duplicate names always resolve to
            ' the lowest index.
            If Locs.Location(l).Loc_Name = cmbLocation.Text Then
                Exit For
            End If
        Next

        'test to see that this is a valid location
        If l > UBound(Locs.Location) Then
            ' When no name matched, the loop ran to completion and l is UBound + 1, which lands
            ' here.
            Selected_Loc = 0
            Exit Sub
        End If

        'show this locations rates
        Selected_Loc = l
        Refresh_SVP()

    End Sub

    Private Sub Refresh_SVP()
        Dim s As Integer
        Dim lvi As ListViewItem
        ' The search text is trimmed and upper-cased, then matched as a substring of the years and
        ' the upper-cased name, make and model. For example, "19" matches a start year of 1995.
        Dim ss As String = txtEverything.Text.Trim.ToUpper

        lvSVP.Items.Clear()
        For s = 1 To UBound(SVP_OLD)
            ' Rows with an empty name are slots blanked by the delete handlers. The make and model
            ' filters below need an exact match, unlike the free-text search.
            If SVP_OLD(s).SVP_Name <> "" And SVP_OLD(s).Loc_ID = Locs.Location(Selected_Loc).ID_Num Then
                If cmbFilterMake.Text = "" OrElse SVP_OLD(s).Make = cmbFilterMake.Text Then
                    If cmbFilterModel.Text = "" OrElse SVP_OLD(s).Model = cmbFilterModel.Text Then
                        If ss = "" OrElse CStr(SVP_OLD(s).Year_Start).IndexOf(ss) > -1 OrElse CStr(SVP_OLD(s).Year_End).IndexOf(ss) > -1 OrElse SVP_OLD(s).SVP_Name.ToUpper.IndexOf(ss) > -1 OrElse SVP_OLD(s).Make.ToUpper.IndexOf(ss) > -1 OrElse SVP_OLD(s).Model.ToUpper.IndexOf(ss) > -1 Then
                            lvi = New ListViewItem(SVP_OLD(s).SVP_Name)
                            lvi.SubItems.Add(SVP_OLD(s).Year_Start)
                            lvi.SubItems.Add(SVP_OLD(s).Year_End)
                            ' The amount is shown as currency; Get_Screen strips a leading "$" and
                            ' commas when reading it back.
                            lvi.SubItems.Add(String.Format("{0:c}", SVP_OLD(s).Amt))
                            lvi.SubItems.Add(SVP_OLD(s).Make)
                            lvi.SubItems.Add(SVP_OLD(s).Model)
                            ' The blank column pushes the SVP_OLD index to column 7, counting the
                            ' name as column 0, which is where the selection and bulk-delete
                            ' handlers read it.
                            lvi.SubItems.Add("")
                            lvi.SubItems.Add(s)
                            ' Red marks entries with Auto_ID 0, which the update and delete
                            ' handlers refuse.
                            If SVP_OLD(s).Auto_ID = 0 Then lvi.BackColor = Color.Red
                            lvSVP.Items.Add(lvi)
                        End If
                    End If
                End If
            End If
        Next

    End Sub

    Private Sub lvSVP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvSVP.SelectedIndexChanged

        If lvSVP.SelectedItems.Count = 0 Then Exit Sub

        ' Val turns the index text back into a number, and Show_SVP then loads that record into
        ' the editor.
        Selected_SVP = Val(lvSVP.SelectedItems(0).SubItems(7).Text)
        Show_SVP()

    End Sub


    Private Sub Show_SVP()

        With SVP_OLD(Selected_SVP)

            If Selected_SVP = 0 Then Exit Sub
            txtTitle.Text = .SVP_Name
            cmbFromYear.Text = .Year_Start
            cmbToYear.Text = .Year_End
            txtExtra.Text = String.Format("{0:c}", .Amt)
            cmbMake.Text = .Make
            cmbModel.Text = .Model

        End With

    End Sub

    Private Sub buttClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttClear.Click
        txtTitle.Text = ""
        ' Restores the open-ended years 0 and 9999, and clears Selected_SVP so that Update and
        ' Delete exit at once.
        cmbFromYear.Text = 0
        cmbToYear.Text = 9999
        txtExtra.Text = 0
        cmbMake.Text = ""
        cmbModel.Text = ""
        Selected_SVP = 0

    End Sub

    Private Sub buttDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttDelete.Click

        'make sure they have something selected
        If Selected_SVP = 0 Then Exit Sub

        'if this is a new entry....
        With SVP_OLD(Selected_SVP)
            If .Auto_ID = 0 Then
                MsgBox("You can not Update or Delete newly added SVPs until you exit and relog into Pulsar.  These have a red background.", , "SVP")
                Exit Sub
            End If

            'prompt delete
            If MsgBox("Are you sure you want to delete this SVP?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' The request carries only the prefix and Auto_ID. The local slot is blanked at
                ' once, without waiting for a reply, so Refresh_SVP drops it as an empty-name row.
                TCP_Con.Send_Data("10020" & SVP_OLD(Selected_SVP).Auto_ID)
                MsgBox("Delete request sent to server")


                'display me an empty list
                .Amt = 0
                .Loc_ID = 0
                .Make = ""
                .Model = ""
                .Auto_ID = 0
                .SVP_Name = ""
                .Year_End = 0
                .Year_Start = 0
                'clear the list and screen
                Refresh_SVP()
            End If
        End With
    End Sub

    Private Sub buttUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttUpdate.Click
        'make sure they have something selected
        If Selected_SVP = 0 Then Exit Sub

        'if this is a new entry....
        With SVP_OLD(Selected_SVP)
            If .Auto_ID = 0 Then
                MsgBox("You can not Update or Delete newly added SVPs until you exit and relog into Pulsar.  These have a red background.", , "SVP")
                Exit Sub
            End If

            If cmbMake.Text.Trim = "" Then
                MsgBox("You must select a make.", MsgBoxStyle.Critical, "Update SVP")
                Exit Sub
            End If

            'update request
            TCP_Con.Send_Data("10021" & .SVP_Name & "<" & .Loc_ID & "<" & .Make & "<" & Get_Screen.SVP_Compile)
            ' Get_Screen reads the controls afresh on each call, so the stored record matches what
            ' was compiled into the message.
            SVP_OLD(Selected_SVP) = Get_Screen
            MsgBox("Update sent to server")

            'clear the list and screen
            Refresh_SVP()
        End With
    End Sub
    Private Function Get_Screen() As strucSVP

        ' If a "$" appears anywhere, the first character is dropped. For example, "$1,250.00"
        ' becomes "1250.00" and then 1250, and "1,250" without a "$" also gives 1250. Val stops at
        ' the first non-numeric character.
        If txtExtra.Text.IndexOf("$") = -1 Then
            Get_Screen.Amt = Val(txtExtra.Text.Replace(",", ""))
        Else
            Get_Screen.Amt = Val(txtExtra.Text.Substring(1).Replace(",", ""))
        End If
        ' Auto_ID and Loc_ID come from the current selection; buttAddNew_Click overwrites both
        ' after calling this.
        Get_Screen.Auto_ID = SVP_OLD(Selected_SVP).Auto_ID
            Get_Screen.Loc_ID = Locs.Location(Selected_Loc).ID_Num
            Get_Screen.Make = cmbMake.Text
            Get_Screen.Model = cmbModel.Text
            Get_Screen.SVP_Name = txtTitle.Text.Trim
            Get_Screen.Year_End = Val(cmbToYear.Text)
            Get_Screen.Year_Start = Val(cmbFromYear.Text)

    End Function

    Private Sub buttAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttAddNew.Click

        Dim sVP As strucSVP

        'test we have a location
        If Selected_Loc = 0 Then Exit Sub

        If cmbMake.Text.Trim = "" Then
            MsgBox("You must select a make.", MsgBoxStyle.Critical, "Add SVP")
            Exit Sub
        End If

        ' With no title, one is built from the make, model and years. For example, make "X" with a
        ' blank model and years 1990 to 9999 gives "X  1990 - 9999", with two spaces.
        If txtTitle.Text.Trim = "" Then txtTitle.Text = cmbMake.Text & " " & cmbModel.Text & " " & cmbFromYear.Text & " - " & cmbToYear.Text

        'test the svp name is not in use
        With SVP_OLD
            For Each sVP In .ToArray
                ' The title check ignores case and covers every location, skipping only slots
                ' whose Loc_ID was zeroed by a delete.
                If sVP.Loc_ID <> 0 AndAlso sVP.SVP_Name.ToUpper = txtTitle.Text.Trim.ToUpper Then
                    'svp name already used
                    MsgBox("This title has already been used.", MsgBoxStyle.Critical, "Add SVP")
                    Exit Sub
                End If
            Next
        End With

        'add new screen
        Dim n As strucSVP
        n = Get_Screen()


        'update local information
        n.Loc_ID = Locs.Location(Selected_Loc).ID_Num
        Randomize()
        ' The new record is not stored locally; it appears only when SVP_Arrived receives the
        ' server's copy.
        n.Auto_ID = Rnd() * 10000000

        'insert a new svp
        TCP_Con.Send_Data("10022" & n.SVP_Compile)

        ' Stays disabled until SVP_Arrived or SVP_Errored re-enables it, so only one manual add is
        ' in flight at a time.
        buttAddNew.Enabled = False


    End Sub

    'called from Control
    Public Sub SVP_Arrived(ByVal s As String)

        ' Each arriving record is appended one slot past the current end with ReDim Preserve and
        ' filled from the server string.
        Dim l As Integer
        l = UBound(SVP_OLD) + 1
        ReDim Preserve SVP_OLD(l)
        SVP_OLD(l) = New strucSVP
        SVP_OLD(l).SVP_Decompile(s)

        Refresh_SVP()
        buttAddNew.Enabled = True

        ' Releases the default-add thread's wait and lets it send the next entry.
        defaultadd_continue = True
        If defaultadd_inprogress = False Then MsgBox("SVP Added")

    End Sub

    Public Sub SVP_Errored()

        'an error has occurred....
        'this should not happen
        defaultadd_continue = True
        ' The error is not copied into defaultadd_error, so a default run moves on to its next
        ' entry rather than stopping.
        If defaultadd_inprogress = False Then MsgBox("Error Adding SVP")
        buttAddNew.Enabled = True
    End Sub


    Private Sub buttMatchList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttMatchList.Click

        ' Only Yes proceeds; No and Cancel both leave.
        If MessageBox.Show("Are you sure you want to replace all " & cmbLocs.Text & " SVPs with " & cmbLocation.Text & "?", "Replace List", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub

        'send command
        TCP_Con.Send_Data("10029" & cmbLocation.Text & "<" & cmbLocs.Text & "<")
        MsgBox("List sent to server, please standby. . .")
    End Sub

    Private Sub buttDeleteSVP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttDeleteSVP.Click
        'test that we have svps
        If lvSVP.CheckedItems.Count = 0 Then Exit Sub

        ' The estimate allows 2 seconds per item from a midnight base and shows only hours and
        ' minutes. For example, 100 checked gives 200 seconds, shown as 0 hours 3 minutes.
        Dim byElapse As DateTime = New DateTime(2000, 1, 1, 0, 0, 0)
        byElapse = byElapse.AddSeconds(lvSVP.CheckedItems.Count * 2)
        If MessageBox.Show("Are you sure you want to delete all " & lvSVP.CheckedItems.Count & " that is checked? " & _
                           byElapse.Hour & " hours " & byElapse.Minute & " minutes", "Delete Checked", _
                           MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning) <> System.Windows.Forms.DialogResult.Yes Then Exit Sub

        ' The list and button stay disabled because DoEvents below lets other UI events run during
        ' the loop.
        buttDeleteSVP.Enabled = False
        lvSVP.Enabled = False
        Dim t As DateTime
        Dim l As ListViewItem
        For Each l In lvSVP.CheckedItems
            'delete
            Dim idx As Integer = Val(l.SubItems(7).Text)
            TCP_Con.Send_Data("10020" & SVP_OLD(idx).Auto_ID)
            SVP_OLD(idx).SVP_Name = ""
            SVP_OLD(idx).Loc_ID = 0
            SVP_OLD(idx).Auto_ID = 0
            ' Each delete waits 2 seconds while pumping events, which paces the requests and
            ' matches the estimate shown above.
            t = Now.AddSeconds(2)
            Do While Now <= t
                DoEvents()
            Loop
            lvSVP.Items.Remove(l)
        Next
        buttDeleteSVP.Enabled = True
        lvSVP.Enabled = True
    End Sub


    Private Sub buttShowDup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttShowDup.Click
    End Sub

    Private Sub cmbFilterMake_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFilterMake.SelectedIndexChanged
        Refresh_SVP()
    End Sub

    Private Sub cmbFilterModel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFilterModel.SelectedIndexChanged
        Refresh_SVP()
    End Sub

    Private Sub txtEverything_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEverything.KeyDown
        ' Free-text search runs only on Enter, while the filter combos refresh on every selection
        ' change.
        If e.KeyCode = Keys.Enter Then Refresh_SVP()
    End Sub

    Private Sub buttHelp_MouseDown(sender As Object, e As MouseEventArgs) Handles buttHelp.MouseDown
        Dim onRight As Boolean = (e.Button = Windows.Forms.MouseButtons.Right)
        ' A right-click passes true as the second argument to the viewer.
        Dim wv As New frm_Discussion_WebView("www.helpdesk.example/help/index.htm", onRight, False)
        wv.Visible = True
    End Sub

    Private Sub buttExport_Click(sender As Object, e As EventArgs) Handles buttExport.Click
        'Export Excel
        Dim YourObj As New cls_Excel
        ' Exports the rows currently in lvSVP, so the active filters and search apply to the
        ' export.
        cls_Excel.Export_This_Excel(lvSVP, "", "")
    End Sub

    Private Sub buttAddDefault_Click(sender As Object, e As EventArgs) Handles buttAddDefault.Click
        Select Case MessageBox.Show("Are you sure you want to add all the default svp entries?", "Add Defaults", MessageBoxButtons.YesNoCancel)
            Case Windows.Forms.DialogResult.Yes
                ' The form stays disabled until Default_Add__Thread__Finished runs on the UI
                ' thread.
                Me.Enabled = False
                defaultadd_inprogress = True
                defaultadd_stop = False
                defaultadd_error = ""
                Dim thd = New Threading.Thread(AddressOf Default_Add__Thread)
                thd.Start()

        End Select
    End Sub
    Private Sub Default_Add__Thread()
        Try
            Dim cp_string As String = "Lexus<20<72<Lexus<<27<1960<9999<Merc Benz<20<72<Mercedes Benz<<33<1960<9999<Porsche<20<72<Porsche<<133<1960<9999<" & _
                "Frieghtliner<30<72<Freightliner<<147<0<9999<In<30<72<International<<149<1960<9999<Land Rover<50<72<Land Rover<<150<1960<9999<" & _
                "Bentley<50<72<Bentley<<152<1980<9999<Infiniti Q56<10<72<Infiniti<QX56<155<1980<9999<Infiniti Q45<10<72<Infiniti<Q45<157<1980<9999<" & _
                "Toureg<20<72<Volkswagen<Touareg<161<1980<9999<"
            cp_string += "18-Wheeler Trucks<30<72<18-Wheeler<<162<0<9999<Jaquar<20<72<Jaguar<<163<1980<9999<Mack Truck<30<72<18-Wheeler<<164<0<9999<" & _
                "PeterBilt<30<72<18-Wheeler<<165<0<9999<Kenworth<30<72<Kenworth<<166<0<9999<International<30<72<International<<167<0<9999<" & _
                "Isuzu<30<72<18-Wheeler<<168<1980<2009<RV<10<72<U-Haul<<169<1980<2009<Volvo 18 wheeler<30<72<18-Wheeler<<170<1980<2009<" & _
                "Volkswagon Beetle<20<72<Volkswagen<Beetle<172<1980<9999<Corvette<5<72<Chevrolet<Corvette<223<1974<9999<" & _
                "U Haul<10<72<U-Haul<<258<1966<2009<RollsRoyce<50<72<Rolls Royce<<272<1960<9999<Hou Lexus<20<72<Lexus<<288<0<9999<" & _
                "Hou-BMW<10<72<BMW<<289<0<9999<Hou-Mercedes<20<72<Mercedes Benz<<290<0<9999<"
            ' Cleared before the first send so that a leftover true cannot skip the first wait.
            defaultadd_continue = False
            Do Until cp_string = ""
                Dim svp As New strucSVP
                svp.SVP_Decompile(cp_string)
                ' Every default entry is bound to the location selected when the run started, and
                ' gets its id from Gen.Get_Special_ID_lng.
                svp.Loc_ID = Locs.Location(Selected_Loc).ID_Num
                svp.Auto_ID = Gen.Get_Special_ID_lng()
                'Check for duplicates
                For l As Integer = 1 To UBound(SVP_OLD)
                    ' A duplicate means the same location, make, model, start year and end year;
                    ' the name is not compared. Continue Do skips sending and moves to the next
                    ' record.
                    If SVP_OLD(l).Loc_ID = Locs.Location(Selected_Loc).ID_Num AndAlso SVP_OLD(l).Make = svp.Make AndAlso _
                        SVP_OLD(l).Model = svp.Model AndAlso SVP_OLD(l).Year_Start = svp.Year_Start AndAlso _
                        SVP_OLD(l).Year_End = svp.Year_End Then Continue Do
                Next
                'Not a duplicate
                TCP_Con.Send_Data("10022" & svp.SVP_Compile)

                ' Only one insert is in flight at a time. This polls once a second until
                ' SVP_Arrived or SVP_Errored sets defaultadd_continue. Setting defaultadd_stop
                ' ends the run through the Catch, and the finish step still runs. An insert with
                ' no answer in 30 seconds ends the run as an error.
                Dim t As DateTime = Now.AddSeconds(30)
                Do Until defaultadd_continue
                    System.Threading.Thread.Sleep(1000)
                    If defaultadd_stop Then
                        Throw New Exception("break")
                    End If
                    If Now > t Then Throw New Exception("No answer from the server")
                Loop
                ' Reset after each answer so that the next insert waits for its own reply.
                defaultadd_continue = False
            Loop
        Catch ex As Exception
            ' A stop leaves defaultadd_error empty, so the finish step reports "Done".
            If Not defaultadd_stop Then defaultadd_error = ex.Message
        End Try
        ' Invoke hands the finish step to the UI thread, because it changes the form and shows a
        ' message box.
        Me.Invoke(New MethodInvoker(AddressOf Default_Add__Thread__Finished))
    End Sub
    Private Sub Default_Add__Thread__Finished()
        Me.Enabled = True
        defaultadd_inprogress = False
        If defaultadd_error <> "" Then
            MessageBox.Show("Error Adding SVP: " & defaultadd_error, "Add Defaults")
        Else
            MessageBox.Show("Done", "Add Defaults")
        End If
    End Sub
    Private Sub buttHelp_Click(sender As Object, e As EventArgs) Handles buttHelp.Click

    End Sub
End Class
