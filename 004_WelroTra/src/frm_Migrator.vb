''' <summary>
''' Migrates a CSV of year, make, model, direction and note rows into tech records, and can re-point
''' a grid row to another model. On load it sets up a make/model grid, subscribes to the shared WCF
''' response event and starts a background thread that walks the file. Rows whose make and model
''' both resolve are sent one at a time under this form's page ID. Rows that don't resolve are
''' re-quoted into a second CSV, written once at the end. Responses are filtered by that page ID and
''' handled on the UI thread; the handler is removed when the form closes.
''' </summary>
Public Class frm_Migrator
    ''' <summary>
    ''' Tags every request this form sends, so Connection__Response can drop responses meant for
    ''' other pages.
    ''' </summary>
    Dim my_page_id As Long = WelroTra.PRIRELOR.Misc.Get_Special_ID


    Private Sub frm_Migrator_Load(sender As Object, e As EventArgs) Handles Me.Load
        gx.RootTable = New Janus.Windows.GridEX.GridEXTable
        ' Hidden, but menu__Select_Model reads it as the old model ID.
        gx.RootTable.Columns.Add("Model ID").Visible = False
        gx.RootTable.Columns.Add("Make")
        gx.RootTable.Columns.Add("Model")
        gx.RootTable.SortKeys.Add("Make")
        gx.RootTable.SortKeys.Add("Model")

        ' Subscribed before the worker thread starts, so no response to its sends is missed;
        ' FormClosing removes it.
        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response

        ' The run sleeps half a second per record, so it runs off the UI thread to keep the form
        ' usable.
        Dim T As New Threading.Thread(AddressOf run_This)
        T.Start()
    End Sub

    Private Sub run_This()
        Dim sFile As String = System.IO.File.ReadAllText("D:\sys\Documents\temp\Lishi3.csv")
        Dim Line, sYear, sMake, sModel, sDir, sNote As String
        Dim iYear As Integer
        Dim ma As IDSS.MM.Make__Detail
        Dim mo As IDSS.MM.Model__Detail
        Dim sTempOut As String = ""

        ' The loop relies on Cut shortening sFile on each pass, and it ends once nothing is left.
        Do Until String.IsNullOrEmpty(sFile)
            Line = mod_General.Cut(sFile, vbCrLf)
            sYear = mod_General.Cut(Line, ",")
            ' Skips blank lines and the header row, whose first field is "Year".
            If (String.IsNullOrEmpty(sYear)) Then Continue Do
            If (sYear = "Year") Then Continue Do

            iYear = sInt(sYear)
            ' Fields are taken in order; make and model are trimmed, while direction and note are
            ' kept as read.
            sMake = cut_CSV(Line).Trim
            sModel = cut_CSV(Line).Trim
            sDir = cut_CSV(Line)
            sNote = cut_CSV(Line)

            ma = IDSS.MM.Mgr.get_Make(sMake)
            If (IsNothing(ma)) Then GoTo writeout
            ' The model is looked up under the make's ID, so a model name only matches within its
            ' own make.
            mo = IDSS.MM.Mgr.get_Model(ma.MyID, sModel)
            If (IsNothing(mo)) Then GoTo writeout
            Insert_Record(iYear, ma, mo, sDir, sNote)
            Continue Do
' Unmatched rows land here. Each text field has its quotes doubled and is wrapped in quotes, so
' Ford "GT" becomes "Ford ""GT""". The year is written as the parsed integer and a trailing comma
' follows the note.
writeout:
            sTempOut &= iYear.ToString & ",""" & sMake.Replace("""", """""") & """,""" & sModel.Replace("""", """""") & """,""" & sDir.Replace("""", """""") & """,""" & sNote.Replace("""", """""") & """," & vbCrLf
        Loop

        ' Written only after the whole input is consumed, so an exception mid-run leaves no output
        ' file.
        System.IO.File.WriteAllText("D:\sys\Documents\temp\Lishi4.csv", sTempOut)


    End Sub

    ''' <summary>
    ''' Takes one field off the front of source. A quoted field ends at the first quote-comma, and
    ''' an unquoted one ends at the next comma.
    ''' </summary>
    Private Function cut_CSV(ByRef source As String) As String
        ' A missing trailing field yields "" rather than failing.
        If (String.IsNullOrEmpty(source)) Then Return ""

        Dim sTemp As String

        If (source(0) = """"c) Then
            sTemp = mod_General.Cut(source, """,")

            If (Not String.IsNullOrEmpty(sTemp)) Then
                If (sTemp(0) = """"c) Then
                    sTemp = sTemp.Substring(1)

                    ' Only quoted fields are unescaped and trimmed: "A ""B""" followed by a comma
                    ' comes back as A "B".
                    sTemp = sTemp.Replace("""""", """").Trim

                End If
            End If
        Else
            sTemp = mod_General.Cut(source, ",")
        End If

        Return sTemp

    End Function

    ''' <summary>
    ''' Builds the record body as a Direction section and a blank line, then a Notes section only
    ''' when notes exist, then the guide title and link.
    ''' </summary>
    Private Sub Insert_Record(ByVal iYear As Integer, ByVal ma As IDSS.MM.Make__Detail, ByVal mo As IDSS.MM.Model__Detail, ByVal sDir As String, ByVal sNotes As String)

        Dim a As New WelroTra.PRIRELOR.MM.Auto_Tech__Detail
        a.Author = "Lishi"
        a.AutoNum = 0
        a.Category = "CDU"
        If (String.IsNullOrEmpty(sNotes)) Then
            a.Data = "Direction" & vbCrLf & sDir & vbCrLf & vbCrLf & "Lishi Guide" & vbCrLf & "https://notes.example/guides/decoder-guide"
        Else
            a.Data = "Direction" & vbCrLf & sDir & vbCrLf & vbCrLf & "Notes" & vbCrLf & sNotes & vbCrLf & vbCrLf & "Lishi Guide" & vbCrLf & "https://notes.example/guides/decoder-guide"
        End If

        a.Data_Type = 3
        a.Field = "Lishi Instructions"
        a.Image_URLs = ""
        a.Make_ID = ma.MyID
        a.Model_ID = mo.MyID
        a.SubModel_ID = 0
        a.Vehicle_Year = iYear

        ' Sends the single compiled record with header 8500. Connection__Response__Action takes no
        ' action for that header.
        IDSS.WCF_Engine.Send_Data__Phaseout(8500, 0, IDSS.WCF_Engine.Sections.Location_Settings, my_page_id, New String() {a.Compile()}, Nothing, Nothing)

        DoEvents()
        ' Paces sends to one record per half second, so 100 matched rows take at least 50 seconds.
        System.Threading.Thread.Sleep(500)

    End Sub


    Private Sub frm_Migrator_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response

    End Sub

    Private Sub Connection__Response(ByVal r As IDSS.WCF_Engine.Request_Details)
        ' Other forms share this event, so only responses carrying this form's page ID go on.
        If (r.Page_ID <> my_page_id) Then Return

        ' Invoke moves the handling onto the UI thread before the grid is touched.
        Me.Invoke(New IDSS.WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), r)

    End Sub

    Private Sub Connection__Response__Action(ByVal r As IDSS.WCF_Engine.Request_Details)
        Select Case r.header
            Case 5000

            Case 5010
                If (r.Result_to_Boolean) Then
                    ' On success with a first value of 0, the selected row is removed; this
                    ' assumes a row is still selected.
                    If (r.l(0) = 0) Then
                        gx.SelectedItems(0).GetRow.Delete()
                    End If
                Else
                    MessageBox.Show("Failed")
                End If
        End Select
    End Sub

    Private Sub gx_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gx.FormattingRow

    End Sub

    Private Sub gx_MouseUp(sender As Object, e As MouseEventArgs) Handles gx.MouseUp
    End Sub


    ''' <summary>
    ''' The menu item's Tag carries the new model ID. After confirmation it sends header 5010 with
    ''' the make name, make ID, new model name, new model ID and the row's old model ID, and the
    ''' reply is handled in Connection__Response__Action.
    ''' </summary>
    Private Sub menu__Select_Model(ByVal sender As Object, ByVal e As EventArgs)
        If (gx.SelectedItems.Count = 0) Then Return

        Dim mod_id As Integer = sender.Tag
        Dim old_mod_id As Integer = gx.SelectedItems(0).GetRow.Cells("Model ID").Value
        Dim old_model_name As String = gx.SelectedItems(0).GetRow.Cells("Model").Value

        Dim sel_model As IDSS.MM.Model__Detail = IDSS.MM.Mgr.get_Model(mod_id, False)
        If (IsNothing(sel_model)) Then Return
        Dim mk As IDSS.MM.Make__Detail = IDSS.MM.Mgr.get_Make(sel_model.Make_ID, False)
        If (IsNothing(mk)) Then Return

        Dim sTemp As String

        sTemp = ""
        sTemp &= vbCrLf
        sTemp &= vbCrLf
        sTemp &= "Old: " & old_model_name & "(" & old_mod_id.ToString & ")" & vbCrLf
        sTemp &= "New: " & sel_model.Name & "(" & sel_model.MyID.ToString & ")" & vbCrLf


        ' Any answer but Yes, including Cancel, aborts without sending.
        If (MessageBox.Show("Are you sure you want to change the following?  No Undoies" & sTemp, "Update", MessageBoxButtons.YesNoCancel) <> DialogResult.Yes) Then Return

        IDSS.WCF_Engine.Send_Data__Phaseout(5010, 0, IDSS.WCF_Engine.Sections.Advanced, my_page_id, New String() {mk.Name, CStr(mk.MyID), sel_model.Name, CStr(sel_model.MyID), CStr(old_mod_id)}, New Long() {0}, Nothing)

    End Sub

    Private Sub GoToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Scans makes by exact name, then models with that make's ID and name. Only the first match is
    ''' passed to Update_This, and no match does nothing.
    ''' </summary>
    Private Sub try_this_one(gxr As Janus.Windows.GridEX.GridEXRow)
        Dim sMake As String = gxr.Cells("Make").Value
        Dim sModel As String = gxr.Cells("Model").Value

        For Each m As IDSS.MM.Make__Detail In IDSS.MM.Mgr.LSMakes
            If (m.Name <> sMake) Then Continue For
            For Each mo As IDSS.MM.Model__Detail In IDSS.MM.Mgr.LSModels
                If (mo.Make_ID <> m.MyID) Then Continue For
                If (mo.Name <> sModel) Then Continue For

                Update_This(mo, gxr)

                Return
            Next
        Next

    End Sub

    Private Sub Update_This(ByVal mo As IDSS.MM.Model__Detail, ByVal gxr As Janus.Windows.GridEX.GridEXRow)

    End Sub

End Class
