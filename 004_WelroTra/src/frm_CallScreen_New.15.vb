Imports System.Drawing.Color
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports Microsoft.Win32
Imports Newtonsoft.Json
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Web.Script.Serialization
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class frm_CallScreen_New

    ''' <summary>
    ''' Fills the techinvoice.xls template from Screen_Detail.CallInfo and the current task, then
    ''' shows it in a new Excel instance. Nothing is saved, and any error is dropped by the empty
    ''' Catch.
    ''' </summary>
    Private Sub menu_Excel_Dump()

        Try

            Dim xlApp As New Excel.Application

            ' No separator is added, so IDSS.Paths.Install must end with one.
            Dim xlWb As Excel.Workbook = xlApp.Workbooks.Open(IDSS.Paths.Install & "docs\techinvoice.xls")
            xlApp.Visible = False
            ' Sheets is 1-based, so this is the first worksheet.
            Dim xlWs As Excel.Worksheet = xlWb.Sheets(1)
            With Screen_Detail.CallInfo

                ' Only the location name is written. A8 to A10 are blanked in both branches.
                If IsNothing(Selected_Location) Then
                    xlWs.Range("A7").Value() = ""
                    xlWs.Range("A8").Value() = ""
                    xlWs.Range("A9").Value() = ""
                    xlWs.Range("A10").Value() = ""
                Else
                    xlWs.Range("A7").Value() = Selected_Location.Loc_Name
                    xlWs.Range("A8").Value() = ""
                    xlWs.Range("A9").Value() = ""
                    xlWs.Range("A10").Value() = ""
                End If

                xlWs.Range("F3").Value() = .InvoiceNum

                ' Status times are kept in GMT. ToLocalTime converts them with this PC's time zone
                ' before the short time text is written.
                xlWs.Range("G5").Value() = .StatusGMTDate.JobAccepted.ToLocalTime.ToShortTimeString
                ' An Arrived time earlier than JobAccepted is read as never logged, so "Not
                ' Logged" is written instead of a time.
                If .StatusGMTDate.JobAccepted > .StatusGMTDate.Arrived Then
                    xlWs.Range("G6").Value() = "Not Logged"
                Else
                    xlWs.Range("G6").Value() = .StatusGMTDate.Arrived.ToLocalTime.ToShortTimeString
                End If

                ' The same rule applies to completion: a CompleteJob time earlier than acceptance
                ' means the job is still "Active".
                If .StatusGMTDate.JobAccepted > .StatusGMTDate.CompleteJob Then
                    xlWs.Range("G7").Value() = "Active"
                Else
                    xlWs.Range("G7").Value() = .StatusGMTDate.CompleteJob.ToLocalTime.ToShortTimeString
                End If

                xlWs.Range("G8").Value() = .Tech_Direct

                ' The invoice date comes from the Dispatched time, not from JobAccepted.
                xlWs.Range("B12").Value() = .StatusGMTDate.Dispatched.ToLocalTime.ToShortDateString
                xlWs.Range("D12").Value() = .Cus_Name
                xlWs.Range("F14").Value() = .Phone_CallBack


                xlWs.Range("B16").Value() = "Year  " & .Car_Year
                xlWs.Range("C16").Value() = "Make  " & .Car_Make
                xlWs.Range("E16").Value() = "Model  " & .Car_Model

                xlWs.Range("E18").Value() = "Referral:  " & .Referral

                ' " & " is added even when Add_Cross is empty.
                xlWs.Range("A19").Value() = "Job Location:  " & .Address & " & " & .Add_Cross

                xlWs.Range("C22").Value() = .RCName
                xlWs.Range("C23").Value() = .RCMem
                xlWs.Range("C24").Value() = .RCPO

                ' Only the first matching task keyword wins, in the order CDU, Tire, Gas, then JS
                ' or Jump. A task holding both "CDU" and "Tire" marks only B27. If none match, the
                ' row 27 borders stay as the template has them. All matches are case-sensitive.
                If Screen_Detail.Current_Task.IndexOf("CDU") > -1 Then
                    ' Both diagonals together draw an X through the chosen service cell. The other
                    ' three cells are cleared so only one X shows.
                    xlWs.Range("B27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlContinuous
                    xlWs.Range("B27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlContinuous

                    xlWs.Range("C27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlLineStyleNone
                    xlWs.Range("C27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlLineStyleNone

                    xlWs.Range("E27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlLineStyleNone
                    xlWs.Range("E27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlLineStyleNone


                    xlWs.Range("G27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlLineStyleNone
                    xlWs.Range("G27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlLineStyleNone
                ElseIf Screen_Detail.Current_Task.IndexOf("Tire") > -1 Then
                    xlWs.Range("C27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlContinuous
                    xlWs.Range("C27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlContinuous

                    xlWs.Range("B27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlLineStyleNone
                    xlWs.Range("B27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlLineStyleNone

                    xlWs.Range("E27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlLineStyleNone
                    xlWs.Range("E27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlLineStyleNone


                    xlWs.Range("G27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlLineStyleNone
                    xlWs.Range("G27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlLineStyleNone

                ElseIf Screen_Detail.Current_Task.IndexOf("Gas") > -1 Then
                    xlWs.Range("E27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlContinuous
                    xlWs.Range("E27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlContinuous

                    xlWs.Range("B27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlLineStyleNone
                    xlWs.Range("B27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlLineStyleNone

                    xlWs.Range("C27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlLineStyleNone
                    xlWs.Range("C27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlLineStyleNone


                    xlWs.Range("G27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlLineStyleNone
                    xlWs.Range("G27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlLineStyleNone

                ElseIf Screen_Detail.Current_Task.Contains("JS") Or Screen_Detail.Current_Task.Contains("Jump") Then
                    xlWs.Range("G27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlContinuous
                    xlWs.Range("G27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlContinuous

                    xlWs.Range("B27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlLineStyleNone
                    xlWs.Range("B27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlLineStyleNone

                    xlWs.Range("C27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlLineStyleNone
                    xlWs.Range("C27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlLineStyleNone

                    xlWs.Range("E27").Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlLineStyleNone
                    xlWs.Range("E27").Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlLineStyleNone

                End If
                ' "##00.00" always gives two decimals and at least two whole digits. For example,
                ' 5 becomes "$05.00" and 125.5 becomes "$125.50".
                xlWs.Range("G29").Value() = "$" & Format(.Price_Quoted, "##00.00")
                ' EDU is checked separately from the service marks above. G29 keeps the quoted
                ' price while C30 and G30 show the full discount and G31 drops to $0.00.
                If Screen_Detail.Current_Task.IndexOf("EDU") > -1 Then
                    xlWs.Range("C30").Value() = "EDU"
                    xlWs.Range("G30").Value() = "-100%"
                    xlWs.Range("G31").Value() = "$0.00"
                Else
                    xlWs.Range("C30").Value() = ""
                    xlWs.Range("G30").Value() = ""
                    xlWs.Range("G31").Value() = "$" & Format(.Price_Quoted, "##00.00")
                End If
                ' Rows 20 and 33 shade column A Grey and the rest Light_Grey. Rows 21, 34 and 35
                ' start at column B, so their column A cells keep the template fill.
                xlWs.Range("A20").Interior.ColorIndex = mod_Local.Excel_Color.Grey
                xlWs.Range("B20").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("D20").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("E20").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("F20").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("G20").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey

                xlWs.Range("B21").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("C21").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("D21").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("E21").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("F21").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("G21").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey

                xlWs.Range("A39").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey

                xlWs.Range("A33").Interior.ColorIndex = mod_Local.Excel_Color.Grey
                xlWs.Range("B33").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("C33").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("D33").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("E33").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("F33").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("G33").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey

                xlWs.Range("B34").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("C34").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("D34").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("E34").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("F34").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("G34").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey

                xlWs.Range("B35").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("C35").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("D35").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("E35").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("F35").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey
                xlWs.Range("G35").Interior.ColorIndex = mod_Local.Excel_Color.Light_Grey

                ' Excel is shown only after every cell is written. A failure earlier jumps to the
                ' Catch and never reaches this line.
                xlApp.Visible = True

            End With

        Catch ex As Exception

        End Try

    End Sub

End Class
