' Shows one stored sheet in an editable grid and writes the user's edits back through a web
' service. The constructor unpacks a delimited record into Details, and the Load handler rebuilds
' the grid from its column and data strings. Save reverses that process. It reads the grid's
' columns and rows back into the same delimited text, packs the full record and sends it. Details
' is replaced only when the service reports success.
Imports Janus.Windows.GridEX
Public Class frm_Sheet

    Private Structure strucSheets
        Dim AutoNum As Long
        Dim Sheet_Title As String
        Dim Sheet_Data As String
        Dim Sheet_Columns As String
        Dim Sheet_ID As Long
        Dim Updated_Last As Date
        Dim Updated_By As String

        ''' <summary>
        ''' Each field is followed by the field separator, and the whole record ends with a record
        ''' marker. For example, AutoNum 5 and title "Rota" begin "5hg95ksRotahg95ks".
        ''' </summary>
        Function Compile() As String
            Compile = ""
            Compile &= AutoNum & "hg95ks"
            Compile &= Sheet_Title & "hg95ks"
            Compile &= Sheet_Data & "hg95ks"
            Compile &= Sheet_Columns & "hg95ks"
            Compile &= Sheet_ID & "hg95ks"
            Compile &= Updated_Last & "hg95ks"
            Compile &= Updated_By & "hg95ks"

            Compile &= "juAfj4"

        End Function

        ''' <summary>
        ''' Reads the fields in the order Compile wrote them. Val turns a non-numeric id into 0.
        ''' </summary>
        Sub DeCompile(ByRef sBlock As String)
            Dim Section As String = Cut(sBlock, "juAfj4")
            AutoNum = Val(Cut(Section, "hg95ks"))
            Sheet_Title = Cut(Section, "hg95ks")
            Sheet_Data = Cut(Section, "hg95ks")
            Sheet_Columns = Cut(Section, "hg95ks")
            Sheet_ID = Val(Cut(Section, "hg95ks"))
            Updated_Last = Cut(Section, "hg95ks")
            Updated_By = Cut(Section, "hg95ks")
        End Sub

    End Structure

    Dim Details As strucSheets

    ''' <summary>
    ''' Details is already filled by the constructor at this point. The columns must exist before
    ''' Setup_Data, because it looks cells up by column name.
    ''' </summary>
    Private Sub frm_Sheet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Details.Sheet_Title
        Icon = My.Resources.icon_pal
        buttcExport.Image = My.Resources.excel
        buttcSaveChanges.Image = My.Resources.floppy_disk_48_green
        buttcColumn_Add.Image = My.Resources.add_16
        buttcColumn_Remove.Image = My.Resources.cancel_16

        gxSheet.RootTable = New GridEXTable

        Setup_Columns()
        Setup_Data()
    End Sub


    ''' <summary>
    ''' Each column entry is a caption and a width, with the column separator after each. For
    ''' example, "Nameoo45Pf120oo45Pf" is followed by "yq8Hfx".
    ''' </summary>
    Private Sub Setup_Columns()
        Dim Col_Mne As GridEXColumn
        Dim Columns As String = Details.Sheet_Columns
        ' The loop stops when the remaining text is empty, so an empty Sheet_Columns adds no
        ' columns.
        While Columns <> ""
            Dim Col_Head As String
            Dim Col_Width As Integer
            Dim Col As String = Cut(Columns, "yq8Hfx")
            Col_Head = Cut(Col, "oo45Pf")
            Col_Width = sInt(Cut(Col, "oo45Pf"))
            Col_Mne = New GridEXColumn(Col_Head)
            Col_Mne.Width = Col_Width
            gxSheet.RootTable.Columns.Add(Col_Mne)
        End While
    End Sub

    ''' <summary>
    ''' Each row is a list of column-name and value pairs. Cells are found by the saved caption, so
    ''' each name must match a column built in Setup_Columns.
    ''' </summary>
    Private Sub Setup_Data()
        Dim OneRow As GridEXRow
        Dim Data As String = Details.Sheet_Data
        While Data <> ""

            Dim Row_Content As String = Cut(Data, "yq8Hfx")
            ' The cell writes for a row are bracketed by BeginEdit and EndEdit.
            OneRow = gxSheet.AddItem
            OneRow.BeginEdit()
            While Row_Content <> ""
                Dim Col As String = Cut(Row_Content, "oo45Pf")
                Dim Val As String = Cut(Row_Content, "oo45Pf")
                OneRow.Cells(Col).Value = Val
            End While
            OneRow.EndEdit()
        End While
    End Sub

    ''' <summary>
    ''' The record is unpacked here, before Load runs, so the form title and grid setup can read
    ''' Details.
    ''' </summary>
    Public Sub New(sDetails As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Details.DeCompile(sDetails)

    End Sub

    Private Sub buttcSaveChanges_Click(sender As Object, e As Janus.Windows.Ribbon.CommandEventArgs) Handles buttcSaveChanges.Click
        ' The key fields are copied unchanged. Only the columns, data and update stamp are rebuilt
        ' from the grid.
        Dim Save As New strucSheets
        With Save
            .AutoNum = Details.AutoNum
            .Sheet_ID = Details.Sheet_ID
            .Sheet_Title = Details.Sheet_Title

            'Setup Columns:
            Dim colData As GridEXColumn
            Dim colRow As GridEXRow
            Dim iCols As Integer

            Dim sSheet_Columns As String = ""
            ' For each display position, the matching column is found. This means the saved order
            ' follows the order the user sees after dragging columns.
            For iCols = 0 To gxSheet.RootTable.Columns.Count - 1
                For Each colData In gxSheet.RootTable.Columns
                    If colData.Position = iCols Then
                        sSheet_Columns &= colData.Caption & "oo45Pf"
                        sSheet_Columns &= colData.Width & "oo45Pf"
                        sSheet_Columns &= "yq8Hfx"
                    End If
                Next
            Next
            .Sheet_Columns = sSheet_Columns

            Dim sSheet_Data As String = ""
            For Each colRow In gxSheet.GetRows
                For Each colData In gxSheet.RootTable.Columns
                    ' Empty cells are skipped. They come back unset on reload, but each row still
                    ' gets its row separator.
                    If colRow.Cells(colData).Text <> "" Then
                        sSheet_Data &= colData.Caption & "oo45Pf"
                        sSheet_Data &= colRow.Cells(colData).Text & "oo45Pf"
                    End If
                Next
                sSheet_Data &= "yq8Hfx"
            Next
            .Sheet_Data = sSheet_Data


            .Updated_By = My_Settings.MeMe.Display_Name
            .Updated_Last = Now
        End With
        ' Result stays False if the call throws, so the failure box follows the exception message.
        Dim Result As Boolean = False

        'Save Changes
        Try
            Result = ws_torbeRia.Sheets__Update("YOUR_API_KEY", Save.Compile)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' Details is updated only on success, so later saves start from the last saved state.
        If Result = True Then
            Details = Save
            MessageBox.Show("Changes Saved", "Save Changes")
        Else
            MessageBox.Show("Error Saving Changes", "Save Changes")
        End If

    End Sub

    Private Sub buttcColumn_Add_Click(sender As Object, e As Janus.Windows.Ribbon.CommandEventArgs) Handles buttcColumn_Add.Click
        Dim sColumn As String = InputBox("Enter Column Name", "New Column", "").Trim
        ' Blank or whitespace-only names are ignored. A new column gets the grid's default width.
        If sColumn <> "" Then
            Dim oColumn As New GridEXColumn(sColumn)
            gxSheet.RootTable.Columns.Add(oColumn)
        End If
    End Sub

    Private Sub buttcColumn_Remove_Click(sender As Object, e As Janus.Windows.Ribbon.CommandEventArgs) Handles buttcColumn_Remove.Click
        ' The comparison ignores case. Only the first matching column is offered for removal, and
        ' any answer other than Yes leaves the grid unchanged.
        Dim sColumn As String = InputBox("Enter Column to Remove", "Remove Column", "").Trim.ToUpper
        If sColumn <> "" Then
            For Each opt As GridEXColumn In gxSheet.RootTable.Columns
                If opt.Caption.ToUpper = sColumn Then
                    If MessageBox.Show("Are you sure you want to remove " & opt.Caption & "?", "Remove Column", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub
                    gxSheet.RootTable.Columns.Remove(opt)
                    Exit Sub
                End If
            Next
        End If
    End Sub

    Private Sub buttcExport_Click(sender As Object, e As Janus.Windows.Ribbon.CommandEventArgs) Handles buttcExport.Click
        IDSS.Export_PHASEOUT.v2(gxSheet, "Sheet", "", "", False, False, False, False)
    End Sub
End Class
