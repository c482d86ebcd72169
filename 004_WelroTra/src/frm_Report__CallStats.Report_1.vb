' Fills the call statistics list view from totals already held in the form's fields. It builds a
' Public block from tCore, an ACCOUNTS block from tRC and a COMBINED block from tTotal, each
' paired with the matching tLY and tLY2 values. Every data row goes through CS_AddItem, whose
' first argument is the count that row is measured against. So lTotal, lCoreTotal, lRCTotal and
' the arrays must be filled before Show_Report_1 runs. Only element 0 of each tCore and tRC array
' is read.
Imports WelroTra.frmDispatch
Imports System.ComponentModel.Design
Imports WelroTra.GlobalVariables

Partial Public Class frm_Report__CallStats
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the whole report on each call, and the three blocks share one row layout: header,
    ''' service rows, LS breakdown, Total, outcome rows, then Quotes.
    ''' </summary>
    Private Sub Show_Report_1()

        Dim l As ListViewItem
        Dim lvi As ListView.ListViewItemCollection

        lvi = lvReply.Items

        ' Clearing first means a repeated call replaces the rows rather than appending a second
        ' copy.
        lvi.Clear()

        l = New ListViewItem("Public")
        l.SubItems.Add("")
        ' The header shows this block's share of lTotal, and the zero check keeps the division
        ' from running when there is no total. For example, lCoreTotal 150 of lTotal 600 gives 25,
        ' formatted by "#00.0" as "25.0%". A share of 5 would show as "05.0%" because of the two
        ' zero placeholders.
        l.SubItems.Add(Format(If(lTotal = 0, 0, (lCoreTotal / lTotal) * 100), "#00.0") & "%")
        ' The header takes its colour from Label30, so this row matches that label on the form.
        l.BackColor = Label30.BackColor
        lvi.Add(l)


        CS_AddItem(lCoreTotal, tCore(0).EDU, "EDU", tLYCore(0).EDU, tLY2Core(0).EDU)
        CS_AddItem(lCoreTotal, tCore(0).CDU, "CDU", tLYCore(0).CDU, tLY2Core(0).CDU)
        CS_AddItem(lCoreTotal, tCore(0).Battery, "Battery", tLYCore(0).Battery, tLY2Core(0).Battery)
        CS_AddItem(lCoreTotal, tCore(0).Gas, "Gas", tLYCore(0).Gas, tLY2Core(0).Gas)
        CS_AddItem(lCoreTotal, tCore(0).JS, "Jump", tLYCore(0).JS, tLY2Core(0).JS)
        CS_AddItem(lCoreTotal, tCore(0).Tire, "Tire", tLYCore(0).Tire, tLY2Core(0).Tire)
        CS_AddItem(lCoreTotal, tCore(0).Tow, "Tows", tLYCore(0).Tow, tLY2Core(0).Tow)
        CS_AddItem(lCoreTotal, tCore(0).VI, "VI", tLYCore(0).VI, tLY2Core(0).VI)
        CS_AddItem(lCoreTotal, tCore(0).Pick, "Lock Pick", tLYCore(0).Pick, tLY2Core(0).Pick)
        CS_AddItem(lCoreTotal, tCore(0).LS, "LS Total", tLYCore(0).LS, tLY2Core(0).LS)
        ' The three LS sub-rows are measured against tCore(0).LS rather than lCoreTotal. This
        ' makes them a breakdown of the LS Total row above.
        CS_AddItem(tCore(0).LS, tCore(0).LS_Auto, "(LS Auto)", tLYCore(0).LS_Auto, tLY2Core(0).LS_Auto)
        CS_AddItem(tCore(0).LS, tCore(0).LS_Res, "(LS Res)", tLYCore(0).LS_Res, tLY2Core(0).LS_Res)
        CS_AddItem(tCore(0).LS, tCore(0).LS_Bus, "(LS Com)", tLYCore(0).LS_Bus, tLY2Core(0).LS_Bus)
        CS_AddItem(lCoreTotal, tCore(0).Other, "Other", tLYCore(0).Other, tLY2Core(0).Other)
        l = New ListViewItem("Total")
        ' This Total row carries the block total in the count column with an empty third column.
        ' It is added directly, not through CS_AddItem.
        l.SubItems.Add(lCoreTotal)
        l.SubItems.Add("")
        lvi.Add(l)
        lvi.Add("")
        ' Each outcome row adds the plain field to its LS_ counterpart, so LS calls count toward
        ' Complete, Cancel and GOA. The same pairing is done for the tLY and tLY2 values.
        CS_AddItem(lCoreTotal, tCore(0).Complete + tCore(0).LS_Complete, "Complete", tLYCore(0).Complete + tLYCore(0).LS_Complete, tLY2Core(0).Complete + tLY2Core(0).LS_Complete)
        CS_AddItem(lCoreTotal, tCore(0).Cancel + tCore(0).LS_Cancel, "Cancel", tLYCore(0).Cancel + tLYCore(0).LS_Cancel, tLY2Core(0).Cancel + tLY2Core(0).LS_Cancel)
        CS_AddItem(lCoreTotal, tCore(0).GOA + tCore(0).LS_GOA, "GOA", tLYCore(0).LS_GOA + tLYCore(0).GOA, tLY2Core(0).GOA + tLY2Core(0).LS_GOA)
        lvi.Add("")
        ' Quotes are measured against the block total plus the quotes themselves. This is because
        ' lCoreTotal is not passed with quotes included here.
        CS_AddItem(lCoreTotal + tCore(0).Quote + tCore(0).LS_Quote, tCore(0).Quote + tCore(0).LS_Quote, "Quotes", tLYCore(0).Quote + tLYCore(0).LS_Quote, tLY2Core(0).Quote + tLY2Core(0).LS_Quote)
        lvi.Add("")
        ' Two blank rows separate this block from the next header.
        lvi.Add("")

        l = New ListViewItem("ACCOUNTS")
        l.SubItems.Add("")
        ' This is the same zero-guarded share calculation as the Public header, using lRCTotal,
        ' with the colour taken from Label31.
        l.SubItems.Add(Format(If(lTotal = 0, 0, (lRCTotal / lTotal) * 100), "#00.0") & "%")
        l.BackColor = Label31.BackColor
        lvi.Add(l)

        CS_AddItem(lRCTotal, tRC(0).EDU, "EDU", tLYRC(0).EDU, tLY2RC(0).EDU)
        CS_AddItem(lRCTotal, tRC(0).CDU, "CDU", tLYRC(0).CDU, tLY2RC(0).CDU)
        CS_AddItem(lRCTotal, tRC(0).Battery, "Battery", tLYRC(0).Battery, tLY2RC(0).Battery)
        CS_AddItem(lRCTotal, tRC(0).Gas, "Gas", tLYRC(0).Gas, tLY2RC(0).Gas)
        CS_AddItem(lRCTotal, tRC(0).JS, "Jump", tLYRC(0).JS, tLY2RC(0).JS)
        CS_AddItem(lRCTotal, tRC(0).Tire, "Tire", tLYRC(0).Tire, tLY2RC(0).Tire)
        CS_AddItem(lRCTotal, tRC(0).Tow, "Tows", tLYRC(0).Tow, tLY2RC(0).Tow)
        CS_AddItem(lRCTotal, tRC(0).VI, "VI", tLYRC(0).VI, tLY2RC(0).VI)
        CS_AddItem(lRCTotal, tRC(0).Pick, "Lock Pick", tLYRC(0).Pick, tLY2RC(0).Pick)
        CS_AddItem(lRCTotal, tRC(0).LS, "LS Total", tLYRC(0).LS, tLY2RC(0).LS)
        ' As in the Public block, the LS sub-rows are measured against tRC(0).LS.
        CS_AddItem(tRC(0).LS, tRC(0).LS_Auto, "(LS Auto)", tLYRC(0).LS_Auto, tLY2RC(0).LS_Auto)
        CS_AddItem(tRC(0).LS, tRC(0).LS_Res, "(LS Res)", tLYRC(0).LS_Res, tLY2RC(0).LS_Res)
        CS_AddItem(tRC(0).LS, tRC(0).LS_Bus, "(LS Com)", tLYRC(0).LS_Bus, tLY2RC(0).LS_Bus)
        CS_AddItem(lRCTotal, tRC(0).Other, "Other", tLYRC(0).Other, tLY2RC(0).Other)
        l = New ListViewItem("Total")
        l.SubItems.Add(lRCTotal)
        l.SubItems.Add("")
        lvi.Add(l)
        lvi.Add("")
        CS_AddItem(lRCTotal, tRC(0).Complete + tRC(0).LS_Complete, "Complete", tLYRC(0).Complete + tLYRC(0).LS_Complete, tLY2RC(0).Complete + tLY2RC(0).LS_Complete)
        CS_AddItem(lRCTotal, tRC(0).Cancel + tRC(0).LS_Cancel, "Cancel", tLYRC(0).Cancel + tLYRC(0).LS_Cancel, tLY2RC(0).Cancel + tLY2RC(0).LS_Cancel)
        CS_AddItem(lRCTotal, tRC(0).GOA + tRC(0).LS_GOA, "GOA", tLYRC(0).GOA + tLYRC(0).LS_GOA, tLY2RC(0).GOA + tLY2RC(0).LS_GOA)
        lvi.Add("")
        ' The quote count is added to lRCTotal to form the base for this row, matching the Public
        ' block.
        CS_AddItem(lRCTotal + tRC(0).Quote + tRC(0).LS_Quote, tRC(0).Quote + tRC(0).LS_Quote, "Quotes", tLYRC(0).Quote + tLYRC(0).LS_Quote, tLY2RC(0).Quote + tLY2RC(0).LS_Quote)
        lvi.Add("")
        lvi.Add("")

        l = New ListViewItem("COMBINED")
        l.SubItems.Add("")
        l.SubItems.Add("")
        ' The COMBINED header leaves its share column empty and uses a fixed colour, since it is
        ' measured against lTotal itself.
        l.BackColor = Drawing.Color.LightBlue
        lvi.Add(l)

        ' This block reads the single tTotal, tLYTotal and tLY2Total values rather than element 0
        ' of an array.
        CS_AddItem(lTotal, tTotal.EDU, "EDU", tLYTotal.EDU, tLY2Total.EDU)
        CS_AddItem(lTotal, tTotal.CDU, "CDU", tLYTotal.CDU, tLY2Total.CDU)
        CS_AddItem(lTotal, tTotal.Battery, "Battery", tLYTotal.Battery, tLY2Total.Battery)
        CS_AddItem(lTotal, tTotal.Gas, "Gas", tLYTotal.Gas, tLY2Total.Gas)
        CS_AddItem(lTotal, tTotal.JS, "Jump", tLYTotal.JS, tLY2Total.JS)
        CS_AddItem(lTotal, tTotal.Tire, "Tire", tLYTotal.Tire, tLY2Total.Tire)
        CS_AddItem(lTotal, tTotal.Tow, "Tows", tLYTotal.Tow, tLY2Total.Tow)
        CS_AddItem(lTotal, tTotal.VI, "VI", tLYTotal.VI, tLY2Total.VI)
        CS_AddItem(lTotal, tTotal.Pick, "Lock Pick", tLYTotal.Pick, tLY2Total.Pick)
        CS_AddItem(lTotal, tTotal.LS, "LS Total", tLYTotal.LS, tLY2Total.LS)
        ' LS sub-rows here are measured against tTotal.LS.
        CS_AddItem(tTotal.LS, tTotal.LS_Auto, "(LS Auto)", tLYTotal.LS_Auto, tLY2Total.LS_Auto)
        CS_AddItem(tTotal.LS, tTotal.LS_Res, "(LS Res)", tLYTotal.LS_Res, tLY2Total.LS_Res)
        CS_AddItem(tTotal.LS, tTotal.LS_Bus, "(LS Com)", tLYTotal.LS_Bus, tLY2Total.LS_Bus)
        CS_AddItem(lTotal, tTotal.Other, "Other", tLYTotal.Other, tLY2Total.Other)
        l = New ListViewItem("Total")
        l.SubItems.Add(lTotal)
        l.SubItems.Add("")
        lvi.Add(l)
        lvi.Add("")
        CS_AddItem(lTotal, tTotal.Complete + tTotal.LS_Complete, "Complete", tLYTotal.Complete + tLYTotal.LS_Complete, tLY2Total.Complete + tLY2Total.LS_Complete)
        CS_AddItem(lTotal, tTotal.Cancel + tTotal.LS_Cancel, "Cancel", tLYTotal.Cancel + tLYTotal.LS_Cancel, tLY2Total.Cancel + tLY2Total.LS_Cancel)
        CS_AddItem(lTotal, tTotal.GOA + tTotal.LS_GOA, "GOA", tLYTotal.GOA + tLYTotal.LS_GOA, tLY2Total.GOA + tLY2Total.LS_GOA)
        lvi.Add("")
        ' This is the last row; no trailing blank rows follow the COMBINED block.
        CS_AddItem(lTotal + tTotal.Quote + tTotal.LS_Quote, tTotal.Quote + tTotal.LS_Quote, "Quotes", tLYTotal.Quote + tLYTotal.LS_Quote, tLY2Total.Quote + tLY2Total.LS_Quote)


    End Sub


End Class
