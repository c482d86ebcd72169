' Fills three Janus GridEX grids (Core, RC and Total) with per-period call-type counts, lets the
' user toggle two chart slots, and exports each grid. Setup_Data_GX gives all three grids the same
' set of keyed columns. Show_Data then clears the grids, parses each entry's DT from its Title,
' and writes one row per entry through Show_Data__Cat. It builds the Total rows by merging Core
' and RC entries that share a title, using Call_Type__Totals.Add. Setup must run before Show_Data,
' because cells are looked up by column key and a missing key fails at the cell lookup.
Imports Janus.Windows.GridEX
Imports LiveCharts
Imports LiveCharts.Wpf

Partial Public Class frm_Report__CallStats
    Inherits System.Windows.Forms.Form

#Region "Additional Series"
#End Region

#Region "Lists"

#End Region

    ''' <summary>
    ''' Counts per call type for one period, identified by Title, with DT parsed from it. Fields
    ''' without an initializer still start at 0, because that is the Integer default in VB, so every
    ''' counter begins at zero.
    ''' </summary>
    Private Class Call_Type__Totals
        Public DT As DateTime
        Public Title As String

        Public CDU As Integer = 0
        Public CDU_Complete As Integer
        Public CDU_CancelGOA As Integer
        Public EDU As Integer = 0
        Public Pick As Integer = 0
        Public Pick_Complete As Integer
        Public Pick_CancelGOA As Integer
        Public Tire As Integer = 0
        Public Tire_Complete As Integer
        Public Tire_CancelGOA As Integer
        Public MedDuty As Integer = 0
        Public LS As Integer = 0
        Public LS_Auto As Integer = 0
        Public LS_Bus As Integer = 0
        Public LS_Res As Integer = 0
        Public JS As Integer = 0
        Public JS_Complete As Integer
        Public JS_CancelGOA As Integer
        Public Gas As Integer = 0
        Public Gas_Complete As Integer
        Public Gas_CancelGOA As Integer
        Public Other As Integer = 0
        Public Complete As Integer = 0
        Public Cancel As Integer = 0
        Public GOA As Integer = 0
        Public Quote As Integer = 0
        Public LS_Quote As Integer = 0
        Public LS_Complete As Integer = 0
        Public LS_Cancel As Integer = 0
        Public LS_GOA As Integer = 0
        Public Battery As Integer
        Public Battery_Complete As Integer
        Public Battery_CancelGOA As Integer
        Public ETA_Req As Integer = 0
        Public Tow As Integer = 0
        Public VI As Integer = 0

        ''' <summary>
        ''' Adds each counter of x into this instance, field by field, and leaves x unchanged. For
        ''' example, CDU 3 plus x.CDU 2 gives 5. DT and Title are not touched, so the caller must
        ''' set them. VI is summed here, but Show_Data__Cat does not write it to a grid cell.
        ''' </summary>
        Friend Sub Add(x As Call_Type__Totals)
            CDU += x.CDU
            CDU_Complete += x.CDU_Complete
            CDU_CancelGOA += x.CDU_CancelGOA
            EDU += x.EDU

            Gas += x.Gas
            Gas_Complete += x.Gas_Complete
            Gas_CancelGOA += x.Gas_CancelGOA
            JS += x.JS
            JS_Complete += x.JS_Complete
            JS_CancelGOA += x.JS_CancelGOA

            LS += x.LS
            LS_Auto += x.LS_Auto
            LS_Bus += x.LS_Bus
            LS_Res += x.LS_Res
            MedDuty += x.MedDuty

            Other += x.Other

            Pick += x.Pick
            Pick_Complete += x.Pick_Complete
            Pick_CancelGOA += x.Pick_CancelGOA
            Tire += x.Tire
            Tire_Complete += x.Tire_Complete
            Tire_CancelGOA += x.Tire_CancelGOA

            Cancel += x.Cancel
            Complete += x.Complete
            GOA += x.GOA
            Quote += x.Quote

            LS_Cancel += x.LS_Cancel
            LS_Complete += x.LS_Complete
            LS_GOA += x.LS_GOA
            LS_Quote += x.LS_Quote

            ETA_Req += x.ETA_Req
            Tow += x.Tow
            VI += x.VI

            Battery += x.Battery
            Battery_Complete += x.Battery_Complete
            Battery_CancelGOA += x.Battery_CancelGOA
        End Sub
    End Class

    ''' <summary>
    ''' LabelPoint turns a chart point into its value followed by its share as a percent. For
    ''' example, Y = 12 and Participation = 0.25 give "12 (25.00%)" under a culture like en-US. The
    ''' exact percent text follows the current culture.
    ''' </summary>
    Public Class PieChartExample
        Inherits UserControl

        Public Sub New()
            LabelPoint = Function(chartPoint) String.Format("{0} ({1:P})", chartPoint.Y, chartPoint.Participation)
        End Sub

        Public Property LabelPoint As Func(Of ChartPoint, String)
    End Class

    ''' <summary>
    ''' Hides or shows slot 6's P and A charts together, so the pair always shares one visibility.
    ''' The label is greyed while hidden, and its colour is restored from Tag when shown. Tag must
    ''' therefore hold the label's original Color before the first click that re-shows the charts.
    ''' </summary>
    Private Sub lblCA_S6_Click(sender As Object, e As EventArgs) Handles lblCA_S6.Click
        If chart_PSlot6.Visibility = Windows.Visibility.Visible Then
            lblCA_S6.ForeColor = Color.Gray
            chart_PSlot6.Visibility = Windows.Visibility.Hidden
            chart_ASlot6.Visibility = Windows.Visibility.Hidden

        Else
            lblCA_S6.ForeColor = lblCA_S6.Tag
            chart_PSlot6.Visibility = Windows.Visibility.Visible
            chart_ASlot6.Visibility = Windows.Visibility.Visible
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as slot 6, applied to slot 7's P and A charts and its label.
    ''' </summary>
    Private Sub lblCA_S7_Click(sender As Object, e As EventArgs) Handles lblCA_S7.Click
        If chart_PSlot7.Visibility = Windows.Visibility.Visible Then
            lblCA_S7.ForeColor = Color.Gray
            chart_PSlot7.Visibility = Windows.Visibility.Hidden
            chart_ASlot7.Visibility = Windows.Visibility.Hidden

        Else
            lblCA_S7.ForeColor = lblCA_S7.Tag
            chart_PSlot7.Visibility = Windows.Visibility.Visible
            chart_ASlot7.Visibility = Windows.Visibility.Visible
        End If
    End Sub


    ''' <summary>
    ''' Exports the Core grid as shown, under the title "Call Stats Core", with the four flags off.
    ''' </summary>
    Private Sub ExportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportToolStripMenuItem.Click
        IDSS.Export_PHASEOUT.v2(gxData_Core, "Call Stats Core", "", "", False, False, False, False)
    End Sub
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub
#Region "Grid"

    ''' <summary>
    ''' Rebuilds all three grids from Core__Counts and RC__Counts. Along the way it overwrites the
    ''' DT of every entry in both lists, so later readers of those lists see the parsed dates.
    ''' </summary>
    Private Sub Show_Data()
        gxData_Core.ClearItems()
        gxData_RC.ClearItems()
        gxData_Total.ClearItems()

        Dim oRow As GridEXRow
        For Each x In Core__Counts
            ' An entry with no title gets a fixed placeholder date of 1/1/2000, so its DT cell
            ' still holds a valid date.
            If String.IsNullOrEmpty(x.Title) Then
                x.DT = #1/1/2000#
            Else
                ' Drops the last character of Title, then parses what remains as a date using the
                ' current culture. A title of a date plus one trailing character parses cleanly. A
                ' one-character title parses an empty string, and any remainder that is not a date
                ' throws FormatException, which ends the whole rebuild part-way.
                x.DT = DateTime.Parse(x.Title.Substring(0, x.Title.Length - 1))
            End If
            ' Each row is filled between BeginEdit and EndEdit, so the grid commits all of its
            ' cells in one step.
            oRow = gxData_Core.AddItem
            oRow.BeginEdit()
            Show_Data__Cat("Core", x, oRow)
            oRow.EndEdit()
        Next


        ' RC entries get the same date parsing and row filling as the Core loop above.
        For Each x In RC__Counts
            If String.IsNullOrEmpty(x.Title) Then
                x.DT = #1/1/2000#
            Else
                x.DT = DateTime.Parse(x.Title.Substring(0, x.Title.Length - 1))
            End If
            oRow = gxData_RC.AddItem
            oRow.BeginEdit()
            Show_Data__Cat("RC", x, oRow)
            oRow.EndEdit()
        Next

        ' Total rows are driven by Core entries, one per Core entry, kept in Core order. An RC
        ' entry whose title matches no Core title gets no Total row.
        Dim Total_Counts As New List(Of Call_Type__Totals)
        Dim c As Call_Type__Totals
        Dim a As Call_Type__Totals
        For Each a In Core__Counts
            For Each b In RC__Counts
                ' Matches on the exact Title string, and only the first matching RC entry is
                ' merged. The merged row takes its Title and DT from the Core entry.
                If a.Title = b.Title Then
                    c = New Call_Type__Totals
                    c.Title = a.Title
                    c.DT = a.DT

                    c.Add(a)
                    c.Add(b)

                    Total_Counts.Add(c)
                    ' Jumps past the Core-only fallback below, so a matched Core entry produces
                    ' exactly one Total row.
                    GoTo NextA
                End If
            Next
            ' No RC entry shares this title, so the Total row is a copy of the Core counts alone.
            c = New Call_Type__Totals
            c.Title = a.Title
            c.DT = a.DT

            c.Add(a)

            Total_Counts.Add(c)
NextA:
        Next

        ' Total rows go through the same cell mapping as the Core and RC rows, so all three grids
        ' show the same columns.
        For Each x In Total_Counts
            oRow = gxData_Total.AddItem
            oRow.BeginEdit()
            Show_Data__Cat("Total", x, oRow)
            oRow.EndEdit()
        Next

        Exit Sub
    End Sub

    ''' <summary>
    ''' New root tables throw away any earlier columns, so calling this again will not add duplicate
    ''' keys. The "Core" argument has no effect on which grids are set up: Setup_Data_GX__Category
    ''' adds columns to all three grids.
    ''' </summary>
    Private Sub Setup_Data_GX()
        gxData_Core.RootTable = New GridEXTable
        gxData_RC.RootTable = New GridEXTable
        gxData_Total.RootTable = New GridEXTable

        Setup_Data_GX__Category("Core")
        Exit Sub
    End Sub

    ''' <summary>
    ''' Copies one totals record into a row by column key. Each key must match a column added in
    ''' Setup_Data_GX__Category, or the cell lookup fails. Counters without a matching key, such as
    ''' VI, are left out of the grids.
    ''' </summary>
    Private Sub Show_Data__Cat(cat As String, x As Call_Type__Totals, ByRef oRow As GridEXRow)
        oRow.Cells("DT").Value = x.DT
        oRow.Cells("Title").Value = x.Title

        oRow.Cells("CDU").Value = x.CDU
        oRow.Cells("CDU_Complete").Value = x.CDU_Complete
        oRow.Cells("CDU_CancelGOA").Value = x.CDU_CancelGOA

        oRow.Cells("EDU").Value = x.EDU
        oRow.Cells("Pick").Value = x.Pick
        oRow.Cells("Pick_Complete").Value = x.Pick_Complete
        oRow.Cells("Pick_CancelGOA").Value = x.Pick_CancelGOA
        oRow.Cells("Tire").Value = x.Tire
        oRow.Cells("Tire_Complete").Value = x.Tire_Complete
        oRow.Cells("Tire_CancelGOA").Value = x.Tire_CancelGOA

        oRow.Cells("MedDuty").Value = x.MedDuty

        oRow.Cells("LS").Value = x.LS
        oRow.Cells("LS_Auto").Value = x.LS_Auto
        oRow.Cells("LS_Bus").Value = x.LS_Bus
        oRow.Cells("LS_Res").Value = x.LS_Res

        oRow.Cells("JS").Value = x.JS
        oRow.Cells("JS_Complete").Value = x.JS_Complete
        oRow.Cells("JS_CancelGOA").Value = x.JS_CancelGOA

        oRow.Cells("Gas").Value = x.Gas
        oRow.Cells("Gas_Complete").Value = x.Gas_Complete
        oRow.Cells("Gas_CancelGOA").Value = x.Gas_CancelGOA

        oRow.Cells("Other").Value = x.Other
        oRow.Cells("Complete").Value = x.Complete
        oRow.Cells("Cancel").Value = x.Cancel
        oRow.Cells("GOA").Value = x.GOA
        oRow.Cells("Quote").Value = x.Quote

        oRow.Cells("LS_Quote").Value = x.LS_Quote
        oRow.Cells("LS_Complete").Value = x.LS_Complete
        oRow.Cells("LS_Cancel").Value = x.LS_Cancel
        oRow.Cells("LS_GOA").Value = x.LS_GOA

        oRow.Cells("Battery").Value = x.Battery
        oRow.Cells("Battery_Complete").Value = x.Battery_Complete
        oRow.Cells("Battery_CancelGOA").Value = x.Battery_CancelGOA

        oRow.Cells("ETA_Req").Value = x.ETA_Req
        oRow.Cells("Tow").Value = x.Tow

        Return
    End Sub

    Private Sub Setup_Data_GX__Category(cat As String)
        ' "M/d/yyyy" shows DT as a date without its time part. The column keys added here are the
        ' same names Show_Data__Cat writes to, and the same order is repeated for RC and Total.
        gxData_Core.RootTable.Columns.Add("DT").FormatString = "M/d/yyyy"
        gxData_Core.RootTable.Columns.Add("Title")

        gxData_Core.RootTable.Columns.Add("CDU")
        gxData_Core.RootTable.Columns.Add("CDU_Complete")
        gxData_Core.RootTable.Columns.Add("CDU_CancelGOA")

        gxData_Core.RootTable.Columns.Add("EDU")

        gxData_Core.RootTable.Columns.Add("Pick")
        gxData_Core.RootTable.Columns.Add("Pick_Complete")
        gxData_Core.RootTable.Columns.Add("Pick_CancelGOA")
        gxData_Core.RootTable.Columns.Add("Tire")
        gxData_Core.RootTable.Columns.Add("Tire_Complete")
        gxData_Core.RootTable.Columns.Add("Tire_CancelGOA")

        gxData_Core.RootTable.Columns.Add("MedDuty")

        gxData_Core.RootTable.Columns.Add("LS")
        gxData_Core.RootTable.Columns.Add("LS_Auto")
        gxData_Core.RootTable.Columns.Add("LS_Bus")
        gxData_Core.RootTable.Columns.Add("LS_Res")

        gxData_Core.RootTable.Columns.Add("JS")
        gxData_Core.RootTable.Columns.Add("JS_Complete")
        gxData_Core.RootTable.Columns.Add("JS_CancelGOA")

        gxData_Core.RootTable.Columns.Add("Gas")
        gxData_Core.RootTable.Columns.Add("Gas_Complete")
        gxData_Core.RootTable.Columns.Add("Gas_CancelGOA")

        gxData_Core.RootTable.Columns.Add("Other")

        gxData_Core.RootTable.Columns.Add("Complete")
        gxData_Core.RootTable.Columns.Add("Cancel")
        gxData_Core.RootTable.Columns.Add("GOA")
        gxData_Core.RootTable.Columns.Add("Quote")

        gxData_Core.RootTable.Columns.Add("LS_Quote")
        gxData_Core.RootTable.Columns.Add("LS_Complete")
        gxData_Core.RootTable.Columns.Add("LS_Cancel")
        gxData_Core.RootTable.Columns.Add("LS_GOA")

        gxData_Core.RootTable.Columns.Add("Battery")
        gxData_Core.RootTable.Columns.Add("Battery_Complete")
        gxData_Core.RootTable.Columns.Add("Battery_CancelGOA")
        gxData_Core.RootTable.Columns.Add("ETA_Req")
        gxData_Core.RootTable.Columns.Add("Tow")

        '############################################################################

        gxData_RC.RootTable.Columns.Add("DT").FormatString = "M/d/yyyy"
        ' The RC grid gets the same column keys and order as Core, starting with the DT column
        ' added just above. This lets Show_Data__Cat fill RC rows unchanged.
        gxData_RC.RootTable.Columns.Add("Title")

        gxData_RC.RootTable.Columns.Add("CDU")
        gxData_RC.RootTable.Columns.Add("CDU_Complete")
        gxData_RC.RootTable.Columns.Add("CDU_CancelGOA")

        gxData_RC.RootTable.Columns.Add("EDU")

        gxData_RC.RootTable.Columns.Add("Pick")
        gxData_RC.RootTable.Columns.Add("Pick_Complete")
        gxData_RC.RootTable.Columns.Add("Pick_CancelGOA")
        gxData_RC.RootTable.Columns.Add("Tire")
        gxData_RC.RootTable.Columns.Add("Tire_Complete")
        gxData_RC.RootTable.Columns.Add("Tire_CancelGOA")

        gxData_RC.RootTable.Columns.Add("MedDuty")

        gxData_RC.RootTable.Columns.Add("LS")
        gxData_RC.RootTable.Columns.Add("LS_Auto")
        gxData_RC.RootTable.Columns.Add("LS_Bus")
        gxData_RC.RootTable.Columns.Add("LS_Res")

        gxData_RC.RootTable.Columns.Add("JS")
        gxData_RC.RootTable.Columns.Add("JS_Complete")
        gxData_RC.RootTable.Columns.Add("JS_CancelGOA")

        gxData_RC.RootTable.Columns.Add("Gas")
        gxData_RC.RootTable.Columns.Add("Gas_Complete")
        gxData_RC.RootTable.Columns.Add("Gas_CancelGOA")

        gxData_RC.RootTable.Columns.Add("Other")

        gxData_RC.RootTable.Columns.Add("Complete")
        gxData_RC.RootTable.Columns.Add("Cancel")
        gxData_RC.RootTable.Columns.Add("GOA")
        gxData_RC.RootTable.Columns.Add("Quote")

        gxData_RC.RootTable.Columns.Add("LS_Quote")
        gxData_RC.RootTable.Columns.Add("LS_Complete")
        gxData_RC.RootTable.Columns.Add("LS_Cancel")
        gxData_RC.RootTable.Columns.Add("LS_GOA")

        gxData_RC.RootTable.Columns.Add("Battery")
        gxData_RC.RootTable.Columns.Add("Battery_Complete")
        gxData_RC.RootTable.Columns.Add("Battery_CancelGOA")
        gxData_RC.RootTable.Columns.Add("ETA_Req")
        gxData_RC.RootTable.Columns.Add("Tow")

        '############################################################################

        gxData_Total.RootTable.Columns.Add("DT").FormatString = "M/d/yyyy"
        ' The Total grid repeats the same column keys as well. This is needed because merged rows
        ' are written through the same Show_Data__Cat mapping.
        gxData_Total.RootTable.Columns.Add("Title")

        gxData_Total.RootTable.Columns.Add("CDU")
        gxData_Total.RootTable.Columns.Add("CDU_Complete")
        gxData_Total.RootTable.Columns.Add("CDU_CancelGOA")

        gxData_Total.RootTable.Columns.Add("EDU")

        gxData_Total.RootTable.Columns.Add("Pick")
        gxData_Total.RootTable.Columns.Add("Pick_Complete")
        gxData_Total.RootTable.Columns.Add("Pick_CancelGOA")
        gxData_Total.RootTable.Columns.Add("Tire")
        gxData_Total.RootTable.Columns.Add("Tire_Complete")
        gxData_Total.RootTable.Columns.Add("Tire_CancelGOA")

        gxData_Total.RootTable.Columns.Add("MedDuty")

        gxData_Total.RootTable.Columns.Add("LS")
        gxData_Total.RootTable.Columns.Add("LS_Auto")
        gxData_Total.RootTable.Columns.Add("LS_Bus")
        gxData_Total.RootTable.Columns.Add("LS_Res")

        gxData_Total.RootTable.Columns.Add("JS")
        gxData_Total.RootTable.Columns.Add("JS_Complete")
        gxData_Total.RootTable.Columns.Add("JS_CancelGOA")

        gxData_Total.RootTable.Columns.Add("Gas")
        gxData_Total.RootTable.Columns.Add("Gas_Complete")
        gxData_Total.RootTable.Columns.Add("Gas_CancelGOA")

        gxData_Total.RootTable.Columns.Add("Other")

        gxData_Total.RootTable.Columns.Add("Complete")
        gxData_Total.RootTable.Columns.Add("Cancel")
        gxData_Total.RootTable.Columns.Add("GOA")
        gxData_Total.RootTable.Columns.Add("Quote")

        gxData_Total.RootTable.Columns.Add("LS_Quote")
        gxData_Total.RootTable.Columns.Add("LS_Complete")
        gxData_Total.RootTable.Columns.Add("LS_Cancel")
        gxData_Total.RootTable.Columns.Add("LS_GOA")

        gxData_Total.RootTable.Columns.Add("Battery")
        gxData_Total.RootTable.Columns.Add("Battery_Complete")
        gxData_Total.RootTable.Columns.Add("Battery_CancelGOA")
        gxData_Total.RootTable.Columns.Add("ETA_Req")
        gxData_Total.RootTable.Columns.Add("Tow")

        '############################################################################

        Exit Sub
    End Sub

#End Region

    ''' <summary>
    ''' Exports the RC grid under the title "Call Stats RC", using the same flags as the Core
    ''' export.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        IDSS.Export_PHASEOUT.v2(gxData_RC, "Call Stats RC", "", "", False, False, False, False)
    End Sub
    ''' <summary>
    ''' Exports the merged Total grid under the title "Call Stats Total", using the same flags as
    ''' the other two exports.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        IDSS.Export_PHASEOUT.v2(gxData_Total, "Call Stats Total", "", "", False, False, False, False)
    End Sub

End Class
