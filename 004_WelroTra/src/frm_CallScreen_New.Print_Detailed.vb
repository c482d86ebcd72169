' Fills a Word template with the call screen's current values and prints it. Print_Detailed first
' requires Detailed.doc in the install folder and a Word instance created through Office interop,
' then asks for confirmation. It opens the template read-only and replaces each placeholder token
' with a form value, and copies the event log grid rows into numbered slots. It then prints one
' copy and closes Word without saving. The file also holds a selection-changed handler for lvAreas
' with an empty body.
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Xml.Serialization
Imports Janus.Data
Imports Janus.Windows.Common
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.Schedule
Imports Janus.Windows.TimeLine
Imports Microsoft.Win32
Imports Microsoft.Web.WebView2.WinForms
Imports Microsoft.Web.WebView2.Core
Imports System.ServiceModel
Imports System.Web.Services

Partial Public Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form

    Private Sub Other__Print_Detailed()
        ' Declared As Object, so every call on oWord and oFindAndReplace is late-bound and
        ' resolved at run time rather than checked against the Word interop types.
        Dim oWord As Object
        Dim oFindAndReplace As Object

        ' When the template is missing, the method exits even after a successful download, so the
        ' user has to start printing again.
        If File.Exists(IDSS.Paths.Install & "Detailed.doc") = False Then
            If mPrompt("The templete could not be found, would you like to download it?", "Print", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                Download_File(Path_Web & "Detailed.doc", IDSS.Paths.Install & "Detailed.doc", False, False)
            End If
            Exit Sub
        Else
            Try
                ' Any failure to create the Word application is reported as Office not being
                ' installed. Word is started before the confirmation prompt, so every later exit
                ' path has to quit it.
                oWord = New Microsoft.Office.Interop.Word.Application
            Catch
                pMsgbox("You are required to have Microsoft Office installed to print.", MsgBoxStyle.OkOnly, "Print")
                Exit Sub
            End Try
        End If

        If mPrompt("Are you sure you want to print this call?", "Print", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
            Try
                ' The template opens read-only and stays off the recent files list. All
                ' replacements change only the open copy, which is closed unsaved later, so the
                ' file on disk keeps its tokens for the next print.
                oWord.Documents.Open(FileName:=IDSS.Paths.Install & "Detailed.doc", ReadOnly:=True, AddToRecentFiles:=False, Format:=Microsoft.Office.Interop.Word.WdOpenFormat.wdOpenFormatAuto)
                ' One Find object is reused for every token: set Text, set Replacement.Text, then
                ' Execute with wdReplaceAll. The replacement text carries over until it is set
                ' again.
                oFindAndReplace = oWord.Selection.Find
                ' Clearing formatting on both the search and the replacement stops formatting
                ' criteria from an earlier find from narrowing the matches or restyling the
                ' inserted text.
                oFindAndReplace.ClearFormatting()
                oFindAndReplace.Replacement.ClearFormatting()
                ' Tokens are matched as plain substrings, so order matters. AR1 must be replaced
                ' before R1, MA1 before A1, and AI1 before I1. Reversed, "AR1" would become "A"
                ' followed by the reference text. Inserted values can also be changed by later
                ' tokens that appear inside them.
                oFindAndReplace.text = "NOW"
                oFindAndReplace.Replacement.Text = txtDT_Dispatch.Text
                oFindAndReplace.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)
                oFindAndReplace.Text = "LO1"
                oFindAndReplace.Replacement.Text = Selected_Location.Loc_Name
                oFindAndReplace.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)
                oFindAndReplace.Text = "AR1"
                oFindAndReplace.Replacement.Text = txtArea.Text
                oFindAndReplace.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)

                oFindAndReplace.Text = "N1"
                oFindAndReplace.Replacement.Text = txtCusName.Text
                oFindAndReplace.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)
                oFindAndReplace.Text = "B1"
                oFindAndReplace.Replacement.Text = txtBusiness.Text
                oFindAndReplace.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)
                oFindAndReplace.Text = "A2"
                oFindAndReplace.Replacement.Text = txtAddress.Text
                oFindAndReplace.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)
                oFindAndReplace.Text = "C3"
                oFindAndReplace.Replacement.Text = txtCross1.Text
                oFindAndReplace.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)
                oFindAndReplace.Text = "MA1"
                oFindAndReplace.Replacement.Text = txtMeetAt.Text
                oFindAndReplace.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)
                oFindAndReplace.Text = "C5"
                oFindAndReplace.Replacement.Text = txtCallID.Text
                oFindAndReplace.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)
                oFindAndReplace.Text = "C8"
                oFindAndReplace.Replacement.Text = txtCallBack.Text.Trim
                oFindAndReplace.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)
                oFindAndReplace.Text = "R1"
                oFindAndReplace.Replacement.Text = cmbRef.Text
                oFindAndReplace.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)
                oFindAndReplace.Text = "AI1"

                ' A new call takes its extra notes from the text box, while an existing call takes
                ' them from the stored call info.
                If Screen_Detail.CallType = CallTypes.New_Call Then
                    oFindAndReplace.Replacement.Text = txtExtra.Text.Trim
                Else
                    oFindAndReplace.Replacement.Text = Screen_Detail.CallInfo.Extra_Notes
                End If

                oFindAndReplace.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)
                oFindAndReplace.Text = "M1"
                oFindAndReplace.Replacement.Text = cmbModel.Text.Trim
                oFindAndReplace.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)
                oFindAndReplace.Text = "M2"
                oFindAndReplace.Replacement.Text = cmbMake.Text.Trim
                oFindAndReplace.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)
                oFindAndReplace.Text = "C2"
                oFindAndReplace.Replacement.Text = cmbColor.Text
                oFindAndReplace.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)
                oFindAndReplace.Text = "Y1"
                oFindAndReplace.Replacement.Text = txtCarYear.Text
                oFindAndReplace.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)
                oFindAndReplace.Text = "A1"
                oFindAndReplace.Replacement.Text = cmbAccount.Text
                oFindAndReplace.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)
                oFindAndReplace.Text = "M3"
                oFindAndReplace.Replacement.Text = txtMem.Text
                oFindAndReplace.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)
                oFindAndReplace.Text = "P1"
                oFindAndReplace.Replacement.Text = txtPO.Text
                oFindAndReplace.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)

                oFindAndReplace.Text = "C1"
                oFindAndReplace.Replacement.Text = lblStatus.Text
                oFindAndReplace.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)
                oFindAndReplace.Text = "T1"
                oFindAndReplace.Replacement.Text = lblTech.Text
                oFindAndReplace.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)

                oFindAndReplace.Text = "I1"
                oFindAndReplace.Replacement.Text = lblInvoiceNumber.Text
                oFindAndReplace.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)
                oFindAndReplace.Text = "Q1"
                oFindAndReplace.Replacement.Text = lblPriceQ.Text
                oFindAndReplace.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)
                oFindAndReplace.Text = "D1"
                oFindAndReplace.Replacement.Text = txtCTook.Text
                oFindAndReplace.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)
                oFindAndReplace.Text = "C6"
                oFindAndReplace.Replacement.Text = txtCClosed.Text
                oFindAndReplace.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)
                'Current_Task
                oFindAndReplace.Text = "S1"
                oFindAndReplace.Replacement.Text = Screen_Detail.Current_Task
                oFindAndReplace.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)
                'Total
                oFindAndReplace.Text = "Q1"
                oFindAndReplace.Replacement.Text = lblPriceQ.Text
                oFindAndReplace.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)
                oFindAndReplace.Text = "CR2"

                ' A new call gets an empty cancel reason, and any other call type uses the stored
                ' Cancel_Reason.
                If Screen_Detail.CallType = CallTypes.New_Call Then
                    oFindAndReplace.Replacement.Text = ""
                Else
                    oFindAndReplace.Replacement.Text = Screen_Detail.CallInfo.Cancel_Reason
                End If

                oFindAndReplace.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)

                'Log

                Dim tempStr As String = ""
                ' intx counts log rows and fills the two-digit slot number, and as a Byte it
                ' ranges from 0 to 255.
                Dim intx As Byte = 0
                ' Each event log row fills the next slot as "Date/Time: Details Msg". For example,
                ' the third row replaces every "E03" in the template.
                For Each oRow As GridEXRow In gxEventLog.GetRows()
                    intx = intx + 1
                    oFindAndReplace.Text = "E" & Format(intx, "00")
                    oFindAndReplace.Replacement.Text = oRow.Cells("Date/Time").Text & ": " & oRow.Cells("Details").Text & " " & oRow.Cells("Msg").Text
                    oFindAndReplace.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)
                Next

                ' After the loop, intx points to the first slot no row used. With 4 rows it
                ' becomes 5.
                intx = intx + 1

                ' The loop counter starts from intx's current value, so slots from there through
                ' E12 each get CutIt(tempStr, "<"). With 4 rows that covers E05 to E12. With 12 or
                ' more rows the loop body does not run.
                For intx = intx To 12
                    oFindAndReplace.Text = "E" & Format(intx, "00")
                    oFindAndReplace.Replacement.Text = CutIt(tempStr, "<")
                    oFindAndReplace.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)
                Next

                oFindAndReplace = Nothing
            Catch
                pMsgbox("err 1", MsgBoxStyle.OkOnly, "")
                oWord.Quit(False)
                Exit Sub
            End Try

            Try
                ' Background False makes PrintOut return only after Word has finished sending the
                ' document, so the Close and Quit below do not cut the job short.
                oWord.ActiveDocument.PrintOut(Range:=Microsoft.Office.Interop.Word.WdPrintOutRange.wdPrintAllDocument, Item:=Microsoft.Office.Interop.Word.WdPrintOutItem.wdPrintDocumentContent, Copies:=1, Background:=False)
            Catch ex As Exception
                pMsgbox("err 2", MsgBoxStyle.OkOnly, "")
                ' On a print failure the document is closed unsaved before Word quits, matching
                ' the normal exit below.
                oWord.ActiveDocument.Close(False)
                oWord.Quit(False)
                Exit Sub
            End Try

            ' Closing with False discards the filled-in copy, leaving the template untouched.
            oWord.ActiveDocument.Close(False)
            oWord.Quit(False)

            oWord = Nothing

            pMsgbox("Printing call", MsgBoxStyle.OkOnly, "")
        Else
            ' The user declined, but Word was already started during the earlier check, so it is
            ' still quit here.
            oWord.Quit(False)
        End If
    End Sub


    ''' <summary>
    ''' Handles selection changes in lvAreas but performs no action. The Handles clause keeps it
    ''' attached to the event.
    ''' </summary>
    Private Sub lvAreas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvAreas.SelectedIndexChanged

    End Sub
End Class
