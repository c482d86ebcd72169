' Fetches a digital-calls report for a set of locations and a date range from a web service on a
' worker thread, then rebuilds the settings grid from the reply on the grid's own thread.
' Run_Report__Thread sends the request and passes the raw bytes through Invoke to
' Run_Report__Finished. That method parses each record into a Digital_RC__Data object, adds one
' grid row per record and then raises Report_Finished.
Namespace PRIRELOR.Reports
Public Class Digital_RC
    Inherits Template

    Public Event Report_Finished()

    Private Delegate Sub Run_Report__Finished_Delegate(ByVal data As Byte())
    Public Overrides Sub Run_Report__Thread()
        ' The request is the Locations text followed by each date's ToBinary value, each ending in
        ' "<", so the dates travel as 64-bit numbers rather than formatted text.
        Dim data As Byte() = My.WebServices.WelroTra_Reports_p_reports.report__Digital_Report("YOUR_REPORT_SERVICE_KEY", settings.Locations & settings.Start_Date.ToBinary.ToString & "<" & settings.End_Date.ToBinary.ToString & "<")
        ' Invoke runs the grid update on the thread that owns the grid, and the worker waits until
        ' it returns.
        settings.gx.Invoke(New Run_Report__Finished_Delegate(AddressOf Run_Report__Finished), New Object() {data})
    End Sub
    Private Sub Run_Report__Finished(ByVal data As Byte())
        With settings.gx
            ' A new root table is created before the columns are added, so the eleven-column
            ' layout is rebuilt on every run.
            .RootTable = New Janus.Windows.GridEX.GridEXTable
            Dim column As Janus.Windows.GridEX.GridEXColumn
            column = New Janus.Windows.GridEX.GridEXColumn("Location")
            .RootTable.Columns.Add(column)
            column = New Janus.Windows.GridEX.GridEXColumn("Total Calls")
            .RootTable.Columns.Add(column)
            column = New Janus.Windows.GridEX.GridEXColumn("Total Digitals")
            .RootTable.Columns.Add(column)
            column = New Janus.Windows.GridEX.GridEXColumn("CC")
            .RootTable.Columns.Add(column)
            column = New Janus.Windows.GridEX.GridEXColumn("CC Dig")
            .RootTable.Columns.Add(column)
            column = New Janus.Windows.GridEX.GridEXColumn("All")
            .RootTable.Columns.Add(column)
            column = New Janus.Windows.GridEX.GridEXColumn("All Dig")
            .RootTable.Columns.Add(column)
            column = New Janus.Windows.GridEX.GridEXColumn("GE")
            .RootTable.Columns.Add(column)
            column = New Janus.Windows.GridEX.GridEXColumn("GE Dig")
            .RootTable.Columns.Add(column)
            column = New Janus.Windows.GridEX.GridEXColumn("Asur")
            .RootTable.Columns.Add(column)
            column = New Janus.Windows.GridEX.GridEXColumn("Asur Dig")
            .RootTable.Columns.Add(column)

            Dim data_string As String = System.Text.Encoding.UTF8.GetString(data)
            ' Records end in "*!" and fields in "*". The loop stops only once Cut has consumed
            ' data_string, so an empty reply leaves the columns with no rows.
            While data_string <> ""
                Dim record As String = Cut(data_string, "*!")
                Dim dig As New Digital_RC__Data
                ' Fields are read strictly in sequence, so the reply must give the location and
                ' then the ten counts in this order.
                dig.Location = Cut(record, "*")
                dig.TotalCalls = sInt(Cut(record, "*"))
                dig.TotalDigitals = sInt(Cut(record, "*"))
                dig.CC = sInt(Cut(record, "*"))
                dig.CCDigitals = sInt(Cut(record, "*"))
                dig.Torsarix = sInt(Cut(record, "*"))
                dig.TorsarixDigitals = sInt(Cut(record, "*"))
                dig.GE = sInt(Cut(record, "*"))
                dig.GEDigitals = sInt(Cut(record, "*"))
                dig.Lanvalia = sInt(Cut(record, "*"))
                dig.LanvaliaDigitals = sInt(Cut(record, "*"))

                Dim row As Janus.Windows.GridEX.GridEXRow = settings.gx.AddItem
                row.BeginEdit()
                row.Cells("Location").Value = dig.Location
                row.Cells("Total Calls").Value = dig.TotalCalls
                row.Cells("Total Digitals").Value = dig.TotalDigitals
                row.Cells("CC").Value = dig.CC
                row.Cells("CC Dig").Value = dig.CCDigitals
                ' The All column takes Torsarix and the Asur column takes Lanvalia, so keep this
                ' mapping when renaming either side.
                row.Cells("All").Value = dig.Torsarix
                row.Cells("All Dig").Value = dig.TorsarixDigitals
                row.Cells("GE").Value = dig.GE
                row.Cells("GE Dig").Value = dig.GEDigitals
                row.Cells("Asur").Value = dig.Lanvalia
                row.Cells("Asur Dig").Value = dig.LanvaliaDigitals
                row.EndEdit()
            End While
        End With

        ' Raised only after every record has been added, so handlers see the complete grid.
        RaiseEvent Report_Finished()
    End Sub
End Class
''' <summary>
''' Holds one parsed record, with one property per grid column.
''' </summary>
Public Class Digital_RC__Data
    Public Property Location As String
    Public Property TotalCalls As Integer
    Public Property TotalDigitals As Integer
    Public Property CC As Integer
    Public Property CCDigitals As Integer
    Public Property Torsarix As Integer
    Public Property TorsarixDigitals As Integer
    Public Property GE As Integer
    Public Property GEDigitals As Integer
    Public Property Lanvalia As Integer
    Public Property LanvaliaDigitals As Integer
End Class
End Namespace
