' Fills a Word invoice template with the current call's details and prints one copy. It checks for
' the template and offers to download it, starts Word, asks the user to confirm, and then swaps
' fixed marker strings in the document for form values. Every exit after Word starts closes the
' document and quits Word, except when the user declines to print. Option Strict Off is needed
' because the Word object is late bound through Object variables.
Option Strict Off
Option Explicit On

Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Location
Imports System.IO

Partial Public Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form

    Private Sub Other__Print_Customer()
        Dim objWord As Object
        Dim objSel As Object

        'check for the template
        If Not System.IO.File.Exists(Paths.Install & "PrintedInvoice.doc") Then
            ' Only a Yes answer downloads the template into the install folder; any other answer
            ' ends the routine before Word is started.
            If mPrompt("The templete could not be found, would you like to download it?", "Print", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                Call Download_File(Path_Web & "PrintedInvoice.doc", Paths.Install & "PrintedInvoice.doc", False, False)
            Else
                Exit Sub
            End If
        End If

        'verify Word is installed
        Try
            ' Any exception while creating the Word application is treated as Office not being
            ' installed.
            objWord = New Microsoft.Office.Interop.Word.Application
        Catch
            pMsgbox("You are required to have Microsoft Office installed to print.", MsgBoxStyle.OkOnly, "Print")
            Exit Sub
        End Try

        'confirm before we do it
        If mPrompt("Are you sure you want to print this call?", "Print", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) <> Windows.Forms.DialogResult.Yes Then
            ' Declining jumps straight to the exit label, skipping every Word call below.
            GoTo ExitHand
        End If

        'setup the replacement of word text
        Try
            ' The template opens read-only and is later closed without saving, so the markers on
            ' disk stay intact for the next print.
            objWord.Documents.Open(FileName:=Paths.Install & "PrintedInvoice.doc", ReadOnly:=True, AddToRecentFiles:=False, Format:=Microsoft.Office.Interop.Word.WdOpenFormat.wdOpenFormatAuto)
            ' One Find object is reused for every field: set Text and Replacement.Text, then run a
            ' replace-all over the whole document.
            objSel = objWord.Selection.Find
            ' Clearing formatting on both sides lets markers match whatever their styling, and
            ' inserted values take the formatting of the text they replace.
            objSel.ClearFormatting()
            objSel.Replacement.ClearFormatting()

            'Location name
            objSel.Text = "LLLLLLLLLL" 'LOCaTioN Name
            objSel.Replacement.Text = Selected_Location.Loc_Name
            objSel.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)

            'Dispatch time
            objSel.Text = "RRRRRRRRRRRR"
            objSel.Replacement.Text = txtDT_Dispatch.Text
            objSel.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)

            'customer name
            objSel.Text = "NNNNNNNNNNNNNNNNNNNN"
            objSel.Replacement.Text = txtCusName.Text
            objSel.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)

            'customer location
            objSel.Text = "AAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAA"
            objSel.Replacement.Text = txtAddress.Text
            objSel.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)

            'callback number
            objSel.Text = "PPPPPPPPPPPP" 'Phone
            ' Trimming keeps stray spaces out of the printed callback number.
            objSel.Replacement.Text = txtCallBack.Text.Trim
            objSel.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)

            'Year
            objSel.Text = "YYYYYYYY"
            objSel.Replacement.Text = txtCarYear.Text
            objSel.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)

            'model
            objSel.Text = "MMMMMMM"
            objSel.Replacement.Text = cmbModel.Text.Trim
            objSel.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)

            'make
            objSel.Text = "OOOOOOOO"
            objSel.Replacement.Text = cmbMake.Text.Trim
            objSel.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)

            'account
            objSel.Text = "CCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCC" 'AcCouNT
            objSel.Replacement.Text = cmbAccount.Text
            objSel.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)

            'member id
            objSel.Text = "EEEEEEEEEEEEEEEEE" 'Member
            objSel.Replacement.Text = txtMem.Text
            objSel.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)

            'PO number
            objSel.Text = "PPPPP"
            ' The twelve-P phone marker has already been replaced, so this five-P search cannot
            ' match inside it. Run first, it would turn twelve P's into two PO numbers followed by
            ' "PP".
            objSel.Replacement.Text = txtPO.Text
            objSel.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)

            'tech at vehicle
            objSel.Text = "QQQQ"
            objSel.Replacement.Text = lblTech.Text
            objSel.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)

            'tech at vehicle
            objSel.Text = "QQQQ"
            objSel.Replacement.Text = lblTech.Text
            objSel.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)

            'invoice number
            objSel.Text = "000000000"
            objSel.Replacement.Text = lblInvoiceNumber.Text
            objSel.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)

            'service type
            Dim Temp_Task As String = Screen_Detail.Current_Task.ToUpper
            ' The first matching test wins. "AIR CDU" prints as Car Door Unlocking because CDU is
            ' tested before AIR, and "TIRE AIR" prints as Tire Change when Task_Is_Locksmith is
            ' false.
            If Temp_Task.IndexOf("CDU") > -1 Then
                Temp_Task = "Car Door Unlocking"
            ElseIf Task_Is_Locksmith(Temp_Task) Then
                Temp_Task = "Locksmith Service"
            ElseIf Temp_Task.IndexOf("TIRE") > -1 Then
                Temp_Task = "Tire Change"
            ElseIf Temp_Task.IndexOf("AIR") > -1 Then
                Temp_Task = "Tire Service"
            ElseIf Temp_Task.Contains("JS") Or Temp_Task.Contains("JUMP") Then
                Temp_Task = "Jumpstart"
            ElseIf Temp_Task.IndexOf("GAS") > -1 Then
                Temp_Task = "Fuel Delivery"
            ElseIf Temp_Task.IndexOf("PICK") > -1 Then
                Temp_Task = "Lockpick Service"
            Else
                ' Anything that matches no keyword, including an empty task, prints as Other
                ' Service.
                Temp_Task = "Other Service"
            End If
            objSel.Text = "SSSSSSSSS"
            objSel.Replacement.Text = Temp_Task
            objSel.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)

            'price quote
            objSel.Text = "TTTTT"
            objSel.Replacement.Text = lblPriceQ.Text
            objSel.Execute(Replace:=Microsoft.Office.Interop.Word.WdReplace.wdReplaceAll)
            objSel = Nothing

        Catch ex As Exception
            pMsgbox("err 1", MsgBoxStyle.OkOnly, "")
            ' A failure during any replacement quits Word without saving, so no partly filled
            ' document is kept.
            objWord.Quit(False)
            Exit Sub
        End Try

        'print
        Try
            ' With Background false, Word finishes sending the job before returning, so the
            ' document can be closed right afterward.
            objWord.ActiveDocument.PrintOut(Range:=Microsoft.Office.Interop.Word.WdPrintOutRange.wdPrintAllDocument, _
                                            Item:=Microsoft.Office.Interop.Word.WdPrintOutItem.wdPrintDocumentContent, _
                                            Copies:=1, Background:=False)
        Catch ex As Exception
            pMsgbox("err 2", MsgBoxStyle.OkOnly, "")
            ' If printing fails, the document is discarded and Word is shut down so no hidden Word
            ' process is left running.
            objWord.ActiveDocument.Close(False)
            objWord.Quit(False)
            Exit Sub
        End Try

        ' Closing with False throws away the filled-in copy; only the printout keeps the values.
        objWord.ActiveDocument.Close(False)

        'quit word
        objWord.Quit(False)
        objWord = Nothing
        pMsgbox("Printing call", MsgBoxStyle.OkOnly, "")

ExitHand:
        Exit Sub
    End Sub

End Class
