''' <summary>
''' Records a disciplinary write-up for one employee, either as a new report or pre-filled from an
''' existing record string. The constructor stores the employee details. When a record is given, it
''' parses that record into the controls and swaps the Print/Save button for Update. Both buttons
''' serialize the form into the same '&lt;'-delimited layout in The_Data, which is the layout
''' Setup_Page reads back. A new write-up also fills fixed cells of a workbook template and shows it
''' in Excel, while an update passes the record to Print; either way the form is hidden, not closed.
''' </summary>
Public Class frm_Personnel_WriteUp
    Public social As String
    ''' <summary>
    ''' Index into mod_Personnel.Personnel_OLD_LIST, used at load to fetch the employee's name.
    ''' </summary>
    Public selected_Person As Integer
    ''' <summary>
    ''' Holds the '&lt;'-delimited write-up record built by the save and update handlers; this form
    ''' only ever appends to it.
    ''' </summary>
    Public The_Data As String
    Public Per_Loc As String
    Public Title As String

    Private Sub wu__buttPrint_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wu__buttPrint_Save.Click
        ' Save proceeds only when name, position, SS number and violation location are all
        ' non-empty; otherwise the click does nothing and shows no message.
        If wu_txtEmp_Name.Text <> "" AndAlso wu_txtPosition.Text <> "" AndAlso wu_txtSS_Number.Text <> "" AndAlso wu_txtViolation_loc.Text <> "" Then
            ' Field order here must match the order Setup_Page reads: location, date, violation,
            ' seven 0/1 flags, then three remark texts. Example: location Dock, violation Other
            ' with text Late, with No and Suspension checked, gives
            ' "Dock<date<Other:`Late`<0<1<0<1<0<0<0<mgr<wit<emp<".
            The_Data += CleanUp(wu_txtViolation_loc.Text) + "<"
            ' The DateTimePicker value is converted to its string form when passed to CleanUp.
            The_Data += CleanUp(wu_dtpDate_Of_Violation.Value) + "<"
            If wu__cmbViolation.Text = "Other:" Then
                ' The custom text is wrapped in backticks so Setup_Page can detect and split it;
                ' CleanUp removes any backticks the user typed.
                The_Data += CleanUp(wu__cmbViolation.Text) + "`" + CleanUp(wu__txtOther.Text) + "`<"
            Else
                The_Data += CleanUp(wu__cmbViolation.Text) + "<"
            End If

            ' Each option is written as 0 or 1, in this fixed order: Yes, No, verbal warning,
            ' suspension, probation, written warning, dismissal.
            The_Data &= IIf(wu_rbYes.Checked = False, 0, 1) & "<"
            The_Data &= IIf(wu_rbNo.Checked = False, 0, 1) & "<"
            The_Data &= IIf(wu_cbVerb_Warning.Checked = False, 0, 1) & "<"
            The_Data &= IIf(wu_cbSuspension.Checked = False, 0, 1) & "<"
            The_Data &= IIf(wu_cbProbation.Checked = False, 0, 1) & "<"
            The_Data &= IIf(wu_cbWritten_Warning.Checked = False, 0, 1) & "<"
            The_Data &= IIf(wu_cbDismissal.Checked = False, 0, 1) & "<"
            The_Data += CleanUp(wu_txtMgr_Description.Text) + "<"
            The_Data += CleanUp(wu_txtWit_Remarks.Text) + "<"
            The_Data += CleanUp(wu_txtEmp_Remarks.Text) + "<"

            wu__Excel_Dump()

            Me.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Strips both delimiter characters so free text cannot add extra fields or break the Other
    ''' split when the record is read back.
    ''' </summary>
    Public Function CleanUp(ByVal s As String) As String
        s = s.Replace("<", "")
        s = s.Replace("`", "")
        Return s
    End Function

    Private Sub wu__Excel_Dump()
        Dim oExcel As New Microsoft.Office.Interop.Excel.Application
        Dim oBook As Microsoft.Office.Interop.Excel.Workbook
        Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet
        Try
            ' The template path is fixed: Disciplinary Report.xlsx in the current user's Documents
            ' folder. If opening fails, Excel is quit and its COM reference released before
            ' rethrowing, so the hidden instance is not left running.
            oBook = oExcel.Workbooks.Open(System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Disciplinary Report.xlsx"))
        Catch
            oExcel.Quit()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(oExcel)
            Throw
        End Try
        ' Excel stays hidden while cells are filled and is shown only at the end, leaving the
        ' workbook open and unsaved for the user.
        oExcel.Visible = False

        ' Cell addresses are fixed positions in the template; moving fields in the template means
        ' changing them here.
        oSheet = oBook.Sheets(1)
        oSheet.Range("D2").Value = Per_Loc
        oSheet.Range("H2").Value = Now.Date
        oSheet.Range("C3").Value = wu_txtEmp_Name.Text
        oSheet.Range("G3").Value = wu_txtSS_Number.Text
        oSheet.Range("I3").Value = wu_txtPosition.Text
        oSheet.Range("E4").Value = wu_txtViolation_loc.Text
        If wu__cmbViolation.Text = "Other:" Then
            oSheet.Range("E5").Value = wu__txtOther.Text
        Else
            oSheet.Range("E5").Value = wu__cmbViolation.Text
        End If
        ' Only a checked No writes NO; YES is written when Yes is checked or when neither is.
        If wu_rbNo.Checked = True Then
            oSheet.Range("G7").Value = "NO"
        Else
            oSheet.Range("G7").Value = "YES"
        End If
        ' Only one outcome fits in E8, so the first checked box in this order wins, most severe
        ' first. If none is checked, E8 keeps the template's content.
        If (wu_cbDismissal.Checked = True) Then
            oSheet.Range("E8").Value = "Dismissal"
        ElseIf (wu_cbProbation.Checked = True) Then
            oSheet.Range("E8").Value = "Probation"
        ElseIf (wu_cbSuspension.Checked = True) Then
            oSheet.Range("E8").Value = "Suspension"
        ElseIf (wu_cbVerb_Warning.Checked = True) Then
            oSheet.Range("E8").Value = "Verbal Warning"
        ElseIf (wu_cbWritten_Warning.Checked = True) Then
            oSheet.Range("E8").Value = "Written Warning"
        End If

        oSheet.Range("I8").Value = wu_dtpDate_Of_Violation.Value
        oSheet.Range("B14").Value = wu_txtMgr_Description.Text
        oSheet.Range("B21").Value = wu_txtWit_Remarks.Text
        oSheet.Range("B28").Value = wu_txtEmp_Remarks.Text

        oExcel.Visible = True
    End Sub


    ''' <summary>
    ''' Shows the free-text box and its label only while the Other: entry is chosen.
    ''' </summary>
    Private Sub wu__cmbViolation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wu__cmbViolation.SelectedIndexChanged
        If wu__cmbViolation.Text = "Other:" Then
            wu__txtOther.Visible = True
            wu__lblOther.Visible = True
        Else
            wu__txtOther.Visible = False
            wu__lblOther.Visible = False
        End If
    End Sub

    Private Sub frm_New_Write_Up_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load runs after the constructor, so selected_Person, Title and social are already set
        ' here.
        wu_txtEmp_Name.Text = mod_Personnel.Personnel_OLD_LIST(selected_Person).Per_Name
        wu_txtPosition.Text = Title
        wu_txtSS_Number.Text = social
    End Sub

    Private Sub Setup_Page(ByVal WU_Info As String)
        ' Reads fields in the order the save and update handlers write them. A flag is applied
        ' only when it is "1"; a "0" leaves the control in its default state.
        While WU_Info <> ""
            Dim t As String

            wu_txtViolation_loc.Text = CutIt(WU_Info, "<")
            wu_dtpDate_Of_Violation.Value = CutIt(WU_Info, "<")
            t = CutIt(WU_Info, "<")

            ' A backtick marks the Other: form, so the piece is split on backticks into the combo
            ' text and the custom text.
            If t.Contains("`") Then
                wu__cmbViolation.Text = CutIt(t, "`")
                wu__txtOther.Visible = True
                wu__txtOther.Text = CutIt(t, "`")
            Else
                wu__cmbViolation.Text = t
            End If

            If CutIt(WU_Info, "<") = "1" Then
                wu_rbYes.Checked = True
            End If

            If CutIt(WU_Info, "<") = "1" Then
                wu_rbNo.Checked = True
            End If

            If CutIt(WU_Info, "<") = "1" Then
                wu_cbVerb_Warning.Checked = True
            End If

            If CutIt(WU_Info, "<") = "1" Then
                wu_cbSuspension.Checked = True
            End If

            If CutIt(WU_Info, "<") = "1" Then
                wu_cbProbation.Checked = True
            End If

            If CutIt(WU_Info, "<") = "1" Then
                wu_cbWritten_Warning.Checked = True
            End If

            If CutIt(WU_Info, "<") = "1" Then
                wu_cbDismissal.Checked = True
            End If
            wu_txtMgr_Description.Text = CutIt(WU_Info, "<")
            wu_txtWit_Remarks.Text = CutIt(WU_Info, "<")
            wu_txtEmp_Remarks.Text = CutIt(WU_Info, "<")
        End While
    End Sub

    Sub New(ByVal Per_ID As Integer, ByVal Per_SS As String, ByVal Per_JobTitle As String, ByVal Loc As String, Optional ByVal WU_Info As String = "")

        ' This call is required by the designer.
        InitializeComponent()
        selected_Person = Per_ID
        social = Per_SS
        Title = Per_JobTitle
        Per_Loc = Loc


        ' A non-empty record means editing: Update replaces Print/Save at the same position, and
        ' the fields are filled from the record.
        If WU_Info <> "" Then
            wu__buttPrint_Save.Visible = False
            wu__buttUpdate.Top = 3
            wu__buttUpdate.Left = 480
            wu__buttUpdate.Visible = True

            Setup_Page(WU_Info)
        Else
            wu__buttUpdate.Visible = False
            wu__buttPrint_Save.Top = 3
            wu__buttPrint_Save.Left = 480
            wu__buttPrint_Save.Visible = True
        End If

    End Sub

    Private Sub wu__buttCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wu__buttCancel.Click
        ' Hides rather than disposes the form, so the instance and its public fields stay usable
        ' by whoever holds it.
        Me.Visible = False
    End Sub

    Private Sub wu__buttUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wu__buttUpdate.Click
        ' Builds the record in the same layout as the save handler, but without the required-field
        ' check and without opening Excel.
        The_Data += CleanUp(wu_txtViolation_loc.Text) + "<"
        The_Data += CleanUp(wu_dtpDate_Of_Violation.Value) + "<"
        If wu__cmbViolation.Text = "Other:" Then
            The_Data += CleanUp(wu__cmbViolation.Text) + "`" + CleanUp(wu__txtOther.Text) + "`<"
        Else
            The_Data += CleanUp(wu__cmbViolation.Text) + "<"
        End If

        The_Data &= IIf(wu_rbYes.Checked = False, 0, 1) & "<"
        The_Data &= IIf(wu_rbNo.Checked = False, 0, 1) & "<"
        The_Data &= IIf(wu_cbVerb_Warning.Checked = False, 0, 1) & "<"
        The_Data &= IIf(wu_cbSuspension.Checked = False, 0, 1) & "<"
        The_Data &= IIf(wu_cbProbation.Checked = False, 0, 1) & "<"
        The_Data &= IIf(wu_cbWritten_Warning.Checked = False, 0, 1) & "<"
        The_Data &= IIf(wu_cbDismissal.Checked = False, 0, 1) & "<"
        The_Data += CleanUp(wu_txtMgr_Description.Text) + "<"
        The_Data += CleanUp(wu_txtWit_Remarks.Text) + "<"
        The_Data += CleanUp(wu_txtEmp_Remarks.Text) + "<"

        ' The rebuilt record goes to Print instead of the Excel template.
        Print(The_Data)
        Me.Visible = False

    End Sub

End Class
